' Builds a prescription record for one visit and writes it to a text file, alongside the database
' lookups that record needs. JVMSave takes a gdRecord and its chList items and gets a number from
' ToyakNoSeek, which reuses a stored number or allocates a new one through MaxToyakNoSeek. It then
' classifies each item with KindSeek and filters it by WSREC settings before joining everything
' into one string. The other functions query tables through My_SELECT on the shared myCon
' connection with WSREC.DBDir, read the first row, and fall back to a default when nothing
' matches.
Imports cspModCommon.modCommon
Imports cspModComSpread.modComSpread
Imports cspModComRecord.modComRecord

Partial Module modEMRYakGuk
    Friend Sub JVMSave(ByVal gdR As gdRecord, ByVal cList() As chList, ByVal skCode As String, ByVal skMyung As String)
        ' Starts at -1 so the first accepted item is stored at index 0.
        Dim JVMIndex As Integer = -1
        Dim jr As JVMInfo
        Dim i As Integer
        jr.Stx = "|JVPHEAD|"
        ' Only a Weibgu of "1" maps to "2"; every other value, including empty, maps to "1".
        jr.PGubun = CStr(IIf(gdR.Weibgu = "1", "2", "1"))
        jr.PNo = Trim$(gdR.Chart)

        ' Runs before any item is filtered, so a number may be allocated and stored in phamilyun
        ' even when no file is written.
        jr.MedicationNo = ToyakNoSeek(gdR)
        jr.PAge = CStr(Val(gdR.Nai))
        jr.MedicationDate = Trim$(gdR.Ymd)
        ' Takes the first four characters of Time as hours and minutes, so "0930" becomes "09:30".
        jr.MedicationTime = Left$(gdR.Time, 2) & ":" & Mid$(gdR.Time, 3, 2)
        jr.CitizenNo = Trim$(gdR.Jumin)
        jr.BirthdayNo = Trim$(gdR.birthDay)
        ' bsCode is split by position: characters 1–3 here and 4–7 below, so "1010203" gives "101"
        ' and "0203".
        jr.HWardNo = Left$(gdR.bsCode, 3)
        jr.WardNo = Mid$(gdR.bsCode, 4, 4)
        jr.MedicationhistoryNo = ""
        jr.PName = Trim$(gdR.Suname)
        ' Any Sex other than "M" or "m", including empty, becomes "2".
        jr.SungByul = CStr(IIf(UCase(gdR.Sex) = "M", "1", "2"))
        jr.DeptCode = Trim$(gdR.Jinchal)
        jr.HospitalName = WKSREC(gdR.Saup).SangHo
        jr.DrName = doctorNameSeek(gdR.Jinchal, gdR.Ymd)
        jr.SicknessName = GetStr(Trim$(HLeft(skMyung, 45)), 0)
        jr.AllergyName = ""
        jr.Etx = "|JVPEND|"

        jr.JStx = "|JVMHEAD|"
        jr.JEtx = "|JVMEND|"
        ' Starts with an empty array so that GetUpperBound(0) further down returns -1 when no item
        ' passes the filters.
        ReDim jr.JToyak(-1)
        For i = 0 To cList.GetUpperBound(0)
            ' Toyeo is cleared and then filled ByRef by KindSeek with A, B, C or D. Hyung takes
            ' KindSeek's return value: P, I, J, E or T.
            cList(i).Toyeo = ""
            cList(i).Hyung = KindSeek(cList(i).ysCode, cList(i).yCode, gdR.Ymd, cList(i).Toyeo)
            ' With JVMOnlyJusa set, an item is kept only when Toyeo is A or B, or C when JVMWeyong
            ' is True.
            If WSREC.JVMOnlyJusa Then
                If UCase(cList(i).Toyeo) <> "A" And UCase(cList(i).Toyeo) <> "B" And _
                    (WSREC.JVMWeyong = False Or UCase(cList(i).Toyeo) <> "C") Then Continue For
            Else
                ' Otherwise an item is kept only when Toyeo is A, or C when JVMWeyong is True, and
                ' items whose Hyung is J are dropped next.
                If UCase(cList(i).Toyeo) <> "A" AndAlso (WSREC.JVMWeyong = False OrElse UCase(cList(i).Toyeo) <> "C") Then Continue For
                If UCase(cList(i).Hyung) = "J" Then Continue For
            End If


            Select Case UCase(WSREC.Setup140)
                Case "Y"
                    If UCase(cList(i).Hyung) = "I" Then Continue For
                    ' Hyang is compared as text, so "0" and empty are kept while "1" is dropped.
                    If Trim$(cList(i).Hyang) > "0" Then Continue For
                Case "I"
                    If UCase(cList(i).Hyung) = "I" Then Continue For
                Case "H"
                    If (Trim$(cList(i).Hyang) > "0") Then Continue For
            End Select
            JVMIndex += 1
            ' Grows the array by one slot for each accepted item, keeping earlier entries.
            ReDim Preserve JR.JToyak(JVMIndex)
            JR.JToyak(JVMIndex).MedicineSepNo = ""
            JR.JToyak(JVMIndex).KindofMedicine = Trim$(cList(i).Hyung)
            JR.JToyak(JVMIndex).MedicineCode = Trim$(cList(i).ysCode)
            JR.JToyak(JVMIndex).MedicineName = Trim$(cList(i).Myung)
            JR.JToyak(JVMIndex).AdminCode = Trim$(cList(i).Yongbup)
            JR.JToyak(JVMIndex).AdminDay = CStr(cList(i).Chongto)
            JR.JToyak(JVMIndex).AdayofAdminCount = CStr(cList(i).Haesu)
            JR.JToyak(JVMIndex).OnetimeAdminQty = CStr(cList(i).hToyak)
            JR.JToyak(JVMIndex).MorningAdminQty = CStr(cList(i).mIlto)
            JR.JToyak(JVMIndex).LunchAdminQty = CStr(cList(i).lIlto)
            JR.JToyak(JVMIndex).DinnerAdminQty = CStr(cList(i).dIlto)
            JR.JToyak(JVMIndex).BedTimeAdminQty = CStr(cList(i).bIlto)
            JR.JToyak(JVMIndex).SpecialAdminQty = "0"
        Next
        ' Reads the final count back from the array; -1 means nothing passed and no file is
        ' written.
        JVMIndex = JR.JToyak.GetUpperBound(0)
        If JVMIndex > -1 Then
            Dim r As String = ""
            Dim sNo As String
            Dim Jungbo As String
            Dim fName As String
            ' Fields are concatenated in a fixed order, each passed through HLeft with its width.
            ' The widths add up to 415 for the header through |JVMHEAD|, 118 for each item and 8
            ' for the |JVMEND| trailer.
            r = HLeft(JR.Stx, 9)
            r = r & (HLeft(JR.PGubun, 1))
            r = r & (HLeft(JR.PNo, 15))
            r = r & (HLeft(JR.MedicationNo, 20))
            r = r & (HLeft(JR.PAge, 5))
            r = r & (HLeft(JR.MedicationDate, 8))
            r = r & (HLeft(JR.MedicationTime, 5))
            r = r & (HLeft(JR.CitizenNo, 40))
            r = r & (HLeft(JR.BirthdayNo, 8))
            r = r & (HLeft(JR.HWardNo, 30))
            r = r & (HLeft(JR.WardNo, 30))
            r = r & (HLeft(JR.MedicationhistoryNo, 15))
            r = r & (HLeft(JR.PName, 20))
            r = r & (HLeft(JR.SungByul, 2))
            r = r & (HLeft(JR.DeptCode, 30))
            r = r & (HLeft(JR.HospitalName, 40))
            r = r & (HLeft(JR.DrName, 20))
            r = r & (HLeft(JR.SicknessName, 50))
            r = r & (HLeft(JR.AllergyName, 50))
            r = r & (HLeft(JR.Etx, 8))
            r = r & (HLeft(JR.JStx, 9))

            For i = 0 To JVMIndex
                r = r & (HLeft(JR.JToyak(i).MedicineSepNo, 2))
                r = r & (HLeft(JR.JToyak(i).KindofMedicine, 1))
                r = r & (HLeft(JR.JToyak(i).MedicineCode, 15))
                r = r & (HLeft(JR.JToyak(i).MedicineName, 50))
                r = r & (HLeft(JR.JToyak(i).AdminCode, 10))
                r = r & (HLeft(JR.JToyak(i).AdminDay, 3))
                r = r & (HLeft(JR.JToyak(i).AdayofAdminCount, 1))
                r = r & (HLeft(JR.JToyak(i).OnetimeAdminQty, 6))
                r = r & (HLeft(JR.JToyak(i).MorningAdminQty, 6))
                r = r & (HLeft(JR.JToyak(i).LunchAdminQty, 6))
                r = r & (HLeft(JR.JToyak(i).DinnerAdminQty, 6))
                r = r & (HLeft(JR.JToyak(i).BedTimeAdminQty, 6))
                r = r & (HLeft(JR.JToyak(i).SpecialAdminQty, 6))
            Next
            r = r & (HLeft(JR.JEtx, 8))

            ' Setup145 names the output folder, which is created when missing. An empty setting
            ' makes CreateDirectory throw.
            Jungbo = Trim$(WSREC.Setup145)
            If IO.Directory.Exists(Jungbo) = False Then
                IO.Directory.CreateDirectory(Jungbo)
            End If
            ' The name is "n", then the current time down to milliseconds, then Chart, then Ymd,
            ' then ".txt". Repeated saves for the same visit therefore get separate files unless
            ' they fall in the same millisecond.
            sNo = "n" & Format$(DateTime.Now, "yyyyMMddHHmmssfff") & Trim$(gdR.Chart) & Trim$(gdR.Ymd) & ".txt"
            fName = IO.Path.Combine(Jungbo, sNo)
            ' False overwrites any file of the same name; the text is encoded with the
            ' ks_c_5601_1987 code page.
            Using f As System.IO.StreamWriter = New System.IO.StreamWriter(fName, False, System.Text.Encoding.GetEncoding("ks_c_5601_1987"))
                f.Write(r)
                f.Close()
            End Using

        End If
    End Sub

    Friend Function GetSetting_InJect_JvmSend() As Boolean
        Dim Setup() As String
        ' Reads setting "00"/"127" and splits it on commas. The result is True only when the fifth
        ' field is exactly "Y", which is case-sensitive. A value with fewer than five fields gives
        ' False.
        Setup = Split(ServerSetupRead("00", "127"), ",")
        If UBound(Setup) < 4 Then
            Return False
        End If
        Return If(Setup(4) = "Y", True, False)
    End Function

    '/-------------------------------------------------------------------------------
    '   ToyakNoSeek
    '/-------------------------------------------------------------------------------
    Public Function ToyakNoSeek(ByVal gdR As gdRecord) As String
        ' Looks for a number already stored under all eight visit keys and returns it. If none
        ' exists, it allocates the next one and stores it, so repeated calls for the same visit
        ' return the same number.
        Dim dTable As DataTable
        Dim pinfoNum As Double
        Dim sqlQuery As String
        sqlQuery = " SELECT pi_no FROM phamilyun "
        sqlQuery = sqlQuery & " WHERE pi_saup = '" & SqlText(gdR.Saup) & "' "
        sqlQuery = sqlQuery & " AND pi_weibgu = '" & SqlText(gdR.Weibgu) & "' "
        sqlQuery = sqlQuery & " AND pi_chart = '" & SqlText(gdR.Chart) & "' "
        sqlQuery = sqlQuery & " AND pi_yuhyung = '" & SqlText(gdR.Yuhyung) & "' "
        sqlQuery = sqlQuery & " AND pi_jinchal = '" & SqlText(gdR.Jinchal) & "' "
        sqlQuery = sqlQuery & " AND pi_ymd = '" & SqlText(gdR.Ymd) & "' "
        sqlQuery = sqlQuery & " AND pi_gubun = '" & SqlText(gdR.Gubun) & "' "
        sqlQuery = sqlQuery & " AND pi_sebugubun = '" & SqlText(gdR.sebuGubun) & "' "
        dTable = My_SELECT(myCon, sqlQuery, WSREC.DBDir)
        If dTable.Rows.Count = 0 Then
            pinfoNum = MaxToyakNoSeek(gdR.Ymd)

            sqlQuery = " REPLACE INTO phamilyun VALUES ( "
            ' The VALUES list is positional. It must follow phamilyun's column order: number, then
            ' saup, weibgu, chart, yuhyung, jinchal, ymd, gubun and sebugubun.
            sqlQuery = sqlQuery & " " & CStr(pinfoNum) & ", '" & SqlText(gdR.Saup) & "', '" & SqlText(gdR.Weibgu) & "', '" & SqlText(gdR.Chart) & "', "
            sqlQuery = sqlQuery & " '" & SqlText(gdR.Yuhyung) & "', '" & SqlText(gdR.Jinchal) & "', '" & SqlText(gdR.Ymd) & "', '" & SqlText(gdR.Gubun) & "', "
            sqlQuery = sqlQuery & " '" & SqlText(gdR.sebuGubun) & "' ) "
            My_EXECUTE(myCon, sqlQuery, WSREC.DBDir)
        Else
            pinfoNum = CDbl(dTable.Rows(0).Item("pi_no"))
        End If
        dTable = Nothing


        ' The Double is returned as text and is used as MedicationNo in JVMSave.
        ToyakNoSeek = CStr(pinfoNum)
    End Function

    '/-------------------------------------------------------------------------------
    '   MAXToyakNoSeek(Ymd)
    '/-------------------------------------------------------------------------------
    Public Function MaxToyakNoSeek(ByVal Ymd As String) As Double
        ' A day's numbers are Ymd followed by a five-digit counter. Ymd "12345678" starts at
        ' 1234567800001, and after that the stored maximum plus one gives 1234567800002. A
        ' 100000th number carries into the digits taken from Ymd.
        Dim dTable As DataTable
        Dim sqlQuery As String

        ' IFNULL turns MAX over no matching rows into '', so the empty check below covers a day
        ' with no numbers yet.
        sqlQuery = " SELECT IFNULL(MAX(pi_no), '') AS phamno FROM phamilyun "
        sqlQuery = sqlQuery & " WHERE pi_ymd = '" & SqlText(Ymd) & "' "

        dTable = My_SELECT(myCon, sqlQuery, WSREC.DBDir)
        If dTable.Rows.Count = 0 Then
            MaxToyakNoSeek = Val(Ymd & "00001")
        ElseIf Trim$(CStr(dTable.Rows(0).Item("phamno"))) = "" Then
            MaxToyakNoSeek = Val(Ymd & "00001")
        Else
            ' Val reads the stored maximum as a number before adding one.
            MaxToyakNoSeek = Val(dTable.Rows(0).Item("phamno")) + 1
        End If
        dTable = Nothing

    End Function

    '/-------------------------------------------------------------------------------
    '   KindSeek(ysCode,yCode,Ymd,Hyung)
    '/-------------------------------------------------------------------------------
    Public Function KindSeek(ByVal ysCode As String, ByVal yCode As String, ByVal Ymd As String, Optional ByRef Hyung As String = "") As String
        Dim dTable As DataTable
        Dim sqlQuery As String
        Dim ysSungbun As String

        ' The code string comes from ys by ysCode. When that is blank or missing, it falls back to
        ' the yakga row for yCode with the latest ya_ymd not after Ymd.
        ysSungbun = ""
        sqlQuery = " SELECT ys_sungbun FROM ys "
        sqlQuery = sqlQuery & " WHERE ys_code = '" & SqlText(ysCode) & "' "
        dTable = My_SELECT(myCon, sqlQuery, WSREC.DBDir)
        If dTable.Rows.Count > 0 Then
            ysSungbun = Trim$(dTable.Rows(0).Item("ys_sungbun") & "")
        End If
        dTable = Nothing
        If Trim$(ysSungbun) = "" Then
            sqlQuery = " SELECT ya_sungbun FROM yakga "
            sqlQuery = sqlQuery & " WHERE ya_code = '" & SqlText(yCode) & "' "
            sqlQuery = sqlQuery & " AND ya_ymd <= '" & SqlText(Ymd) & "' "
            sqlQuery = sqlQuery & " ORDER BY ya_ymd DESC "
            sqlQuery = sqlQuery & " LIMIT 1 "
            dTable = My_SELECT(myCon, sqlQuery, WSREC.DBDir)
            If dTable.Rows.Count > 0 Then
                ysSungbun = Trim$(dTable.Rows(0).Item("ya_sungbun") & "")
            End If
            dTable = Nothing
        End If
        ' Hyung (ByRef) is character 7 of the code, limited to A–D with A as the default. The test
        ' uses UCase but the value is stored unchanged, so a lowercase "b" stays "b"; JVMSave
        ' uppercases before comparing.
        Hyung = "A"
        If Trim$(ysSungbun) <> "" Then
            Hyung = Mid$(ysSungbun, 7, 1)
        End If
        Select Case UCase(Hyung)
            Case "A", "B", "C", "D"
            Case Else
                Hyung = "A"
        End Select

        ' Characters 8–9 choose the return value. A code with "C" at 7 and "SY" at 8–9 gives Hyung
        ' "C" and returns "I". A code of seven characters or fewer returns "E".
        Select Case Trim$(UCase$(Mid$(ysSungbun, 8, 2)))
            Case "PD", "GN", "GR", "GE"
                KindSeek = "P"
            Case "SY", "LQ"
                KindSeek = "I"
            Case "IJ"
                KindSeek = "J"
            Case ""
                KindSeek = "E"
            Case Else
                KindSeek = "T"
        End Select

    End Function

    '/-------------------------------------------------------------------------------
    '   YongbupSeek(Yongbup)
    '/-------------------------------------------------------------------------------
    Public Function YongbupSeek(ByVal Yongbup As String) As Boolean
        Dim dTable As DataTable
        Dim sqlQuery As String

        ' The result depends only on whether br holds a row whose br_code is "13" followed by
        ' Yongbup.
        sqlQuery = " SELECT MID(br_code, 3) AS yongbup FROM br "
        sqlQuery = sqlQuery & " WHERE br_code = '13" & SqlText(Yongbup) & "' "
        dTable = My_SELECT(myCon, sqlQuery, WSREC.DBDir)
        If dTable.Rows.Count = 0 Then
            YongbupSeek = False
        Else
            YongbupSeek = True
        End If
        dTable = Nothing
    End Function
    '/-------------------------------------------------------------------------------
    '   yCodeSeek(ysCode,Ymd)
    '/-------------------------------------------------------------------------------
    Public Function yCodeSeek(ByVal ysCode As String, ByVal Ymd As String) As String

        Dim dTable As DataTable
        Dim sqlQuery As String
        ' Sorting by jk_ymd descending makes row 0 the latest entry dated on or before Ymd; no
        ' match gives "".
        sqlQuery = " SELECT jk_ycode FROM jk "
        sqlQuery = sqlQuery & " WHERE jk_code = '" & SqlText(ysCode) & "' "
        sqlQuery = sqlQuery & " AND jk_ymd <= '" & SqlText(Ymd) & "' "
        sqlQuery = sqlQuery & " ORDER BY jk_ymd DESC "

        dTable = My_SELECT(myCon, sqlQuery, WSREC.DBDir)
        If dTable.Rows.Count = 0 Then
            yCodeSeek = ""
        Else
            yCodeSeek = Trim$(dTable.Rows(0).Item("jk_ycode") & "")
        End If
        dTable = Nothing
    End Function

    Friend Function DocDCIDSearch(ByVal jyAuto As Double, ByVal Ymd As String, ByVal Saup As String) As String
        ' The table name is JinryoDir + Saup + ".jy" + the first six characters of Ymd, so each
        ' Saup and Ymd prefix has its own table. jyAuto is placed in the query as a number.
        Dim SqlQuery As String = String.Format(" Select jy_dcuser FROM {0}
             WHERE jy_auto = {1} ", WSREC.JinryoDir + Saup + ".jy" + Left$(Ymd, 6), jyAuto)

        Dim dTable As DataTable = My_SELECT(myCon, SqlQuery, WSREC.DBDir)
        If dTable.Rows.Count > 0 Then
            DocDCIDSearch = Trim$(dTable.Rows(0).Item("jy_dcuser") & "")
        Else
            ' Returns Nothing when no row matches, whereas DocIDSearch returns "" in that case.
            Return Nothing
        End If
    End Function

    '/-------------------------------------------------------------------------------
    '   DocIDSearch
    '/-------------------------------------------------------------------------------
    Friend Function DocIDSearch(ByVal jyAuto As Double, ByVal Ymd As String, ByVal Saup As String) As String
        Dim dTable As DataTable
        Dim sqlQuery As String
        DocIDSearch = ""
        ' Uses the same per-Saup, per-prefix table as DocDCIDSearch but reads jy_docuser, and the
        ' result defaults to "".
        sqlQuery = " Select jy_docuser FROM " & WSREC.JinryoDir & Saup & ".jy" & Left$(Ymd, 6)
        sqlQuery = sqlQuery & " WHERE jy_auto = " & jyAuto
        dTable = My_SELECT(myCon, sqlQuery, WSREC.DBDir)
        If dTable.Rows.Count > 0 Then DocIDSearch = Trim$(dTable.Rows(0).Item("jy_docuser") & "")
        dTable = Nothing

    End Function
    '/-------------------------------------------------------------------------------
    '   DoctorUserQuery
    '/-------------------------------------------------------------------------------
    Public Sub DoctorUserQuery(ByVal User As String, ByVal Ymd As String, ByRef Jin As String)
        Dim sSql As String
        Dim dTable As DataTable

        ' Jin is cleared first, so a caller sees "" when no member matches.
        Jin = ""
        sSql = " Select * FROM member "
        sSql = sSql & " WHERE user_id = '" & SqlText(User) & "' "
        sSql = sSql & " AND user_bu = '06' "
        ' A member qualifies while user_jungji is empty or not earlier than Ymd, compared as text.
        sSql = sSql & " AND (user_jungji = ''  or user_jungji >= '" & SqlText(Ymd) & "')  "
        dTable = My_SELECT(myCon, sSql, WSREC.DBDir)
        If dTable.Rows.Count > 0 Then
            Jin = Trim$(dTable.Rows(0).Item("user_jinchal") & "")
        End If
        dTable = Nothing

    End Sub

    Public Sub DoctorNameQuery(ByVal Jinchal As String, ByVal Ymd As String, ByRef Name As String, ByRef Num As String)
        '/-------------------------------------------------------------------------------
        '   DoctorNameQuery
        '/-------------------------------------------------------------------------------
        Dim sSql As String
        ' Name and Num are left as the caller passed them when no doctor row matches.
        Dim dTable As DataTable
        sSql = " SELECT doctor_name, doctor_meonheo FROM doctor "
        sSql = sSql & " WHERE doctor_code = '" & SqlText(Jinchal) & "' "
        ' A row is valid when doctor_ymd is on or before Ymd and doctor_jungji is either empty or
        ' on or after Ymd. The descending sort makes row 0 the latest valid entry.
        sSql = sSql & " AND (( doctor_jungji = '' AND doctor_ymd <= '" & SqlText(Ymd) & "' ) "
        sSql = sSql & " OR ( doctor_jungji <> '' AND doctor_ymd <= '" & SqlText(Ymd) & "' AND doctor_jungji >= '" & SqlText(Ymd) & "' ))"
        sSql = sSql & " ORDER BY doctor_ymd DESC "
        dTable = My_SELECT(myCon, sSql, WSREC.DBDir)
        If dTable.Rows.Count > 0 Then
            Name = Trim$(dTable.Rows(0).Item("doctor_name") & "")
            Num = Trim$(dTable.Rows(0).Item("doctor_meonheo") & "")
        End If
        dTable = Nothing

    End Sub
    '/-------------------------------------------------------------------------------
    '   KwaSeek
    '/-------------------------------------------------------------------------------
    Public Sub KwaSeek(ByVal Jinchal As String, ByVal Ymd As String,
                   ByRef DoctorKwamok As String, ByRef DoctorMyung As String, ByRef KtMyung As String)

        Dim sSql As String
        Dim dTable As DataTable

        ' Columns are read by position 0–2 below, so the SELECT order must stay kwamok, myung,
        ' kt_myung.
        sSql = " SELECT doctor_kwamok, doctor_myung, kt_myung FROM doctor "
        ' The LEFT JOIN keeps the doctor row when kt has no code "16" followed by the kwamok. A
        ' missing kt_myung becomes "" through the & "" below.
        sSql = sSql & " LEFT JOIN kt ON kt_code = CONCAT('16', doctor_kwamok)"
        sSql = sSql & " WHERE doctor_code = '" & SqlText(Jinchal) & "' "
        sSql = sSql & " AND (( doctor_jungji = '' AND doctor_ymd <= '" & SqlText(Ymd) & "' ) "
        sSql = sSql & " OR ( doctor_jungji <> '' AND doctor_ymd <= '" & SqlText(Ymd) & "' AND doctor_jungji >= '" & SqlText(Ymd) & "' ))"
        sSql = sSql & " ORDER BY doctor_ymd DESC LIMIT 1"
        dTable = My_SELECT(myCon, sSql, WSREC.DBDir)
        ' Unlike DoctorNameQuery, all three outputs are cleared when no doctor row is valid for
        ' Ymd.
        If dTable.Rows.Count = 0 Then
            DoctorKwamok = ""
            DoctorMyung = ""
            KtMyung = ""
        Else
            DoctorKwamok = Trim$(dTable.Rows(0).Item(0) & "")
            DoctorMyung = Trim$(dTable.Rows(0).Item(1) & "")
            KtMyung = Trim$(dTable.Rows(0).Item(2) & "")
        End If
        dTable = Nothing
    End Sub

End Module
