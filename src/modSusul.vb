' Reads, saves and displays surgery (operation) records and the lookup data around them, sending
' most SQL through My_SELECT and My_EXECUTE on myCon and WSREC.DBDir. opRead_byAuto fetches one
' operation row and opReadFromdR maps it into an operationRecord. SusulTableSave writes that
' record back as an insert, an update or an operationlog copy, and SusulTableSave_Log feeds it a
' freshly read row for the log case. A save flagged as a reservation is mirrored by YkSave into a
' yk row linked through yk_etc1 = op_auto, which YkDelete later marks with yk_dc = '1'.
' ijR_Setting builds an InjukRecord for a chart on a given day, the ComboSet_ routines rebuild
' ComboBoxEx sources as Key/Value dictionaries, and EMRSignCheck gates Delete before the deletion
' is handed to OpController.
Imports cspModCommon
Imports cspModCommon.modCommon
Imports DevComponents.DotNetBar.Controls

Module modSusul

#Region "테이블"
    ''' <summary>
    ''' 수술 관리 
    ''' </summary>
    Friend Structure operationRecord
        ''' <summary>
        ''' Auto holds op_auto. It stays 0 until a row is loaded or saved, and SusulTableSave_Log
        ''' treats 0 as "no such record".
        ''' </summary>
        Dim Auto As Integer                 '0
        Dim Saup As String
        Dim Chart As String
        Dim Yuhyung As String
        Dim Jinchal As String
        Dim Suname As String
        Dim Bohoja As String
        Dim Weibgu As String
        Dim Sex As String
        Dim Age As String
        Dim Birthday As String
        Dim Ibymd As String
        Dim bsCode As String
        Dim Gubun As String
        Dim Gubun2 As String

        ''' <summary>
        ''' The y_ fields are the reserved slot. SusulTableSave writes them only when Yeyak or
        ''' LogSave is set. MakeSusulStr shows y_Stime/y_Etime while Gubun is below "3", and YkSave
        ''' copies y_Symd/y_Stime into yk.
        ''' </summary>
        Dim y_Symd As String                '15
        Dim y_Stime As String
        Dim y_Eymd As String
        Dim y_Etime As String
        Dim y_Hour As Integer
        Dim y_Min As Integer

        ''' <summary>
        ''' Actual start and end of the operation as date and time text. When Symd is filled,
        ''' opReadFromdR uses it in place of y_Symd for Ymd.
        ''' </summary>
        Dim Symd As String
        Dim Stime As String
        Dim Eymd As String
        Dim Etime As String
        Dim Doctor As String
        Dim DoctorName As String
        Dim Nurse As String
        Dim NurseName As String
        Dim Room As String
        Dim RoomName As String
        Dim JindanMyung As String
        Dim SusulMyung As String
        Dim SusulPosition As String
        Dim SusulPositionName As String
        Dim Memo As String

        ''' <summary>
        ''' DC and the in/up/dc audit fields are copied verbatim only on the log path of
        ''' SusulTableSave. A normal save stamps the in or up fields from the server clock and the
        ''' ID and EMRSignAuto arguments instead.
        ''' </summary>
        Dim DC As String
        Dim DcSayu As String
        Dim InUser As String
        Dim InDate As String
        Dim inSign As String
        Dim upUser As String
        Dim upDate As String
        Dim upSign As String
        Dim dcUser As String
        Dim dcDate As String
        Dim dcSign As String
        ' **************************************************
        Dim m_Symd As String
        Dim m_Stime As String
        Dim m_Eymd As String
        Dim m_Etime As String
        Dim m_Gubun As String
        Dim m_Doctor As String
        Dim m_DoctorName As String
        Dim m_Nurse As String
        Dim m_NurseName As String
        Dim m_Anesth As String
        Dim m_Anesthname As String
        Dim m_Memo As String
        ' **************************************************
        Dim h_Symd As String
        Dim h_Stime As String
        Dim h_Eymd As String
        Dim h_Etime As String
        Dim h_Doctor As String
        Dim h_DoctorName As String
        Dim h_Nurse As String
        Dim h_NurseName As String

        Dim asst1 As String
        Dim asst2 As String
        Dim scrubnurse As String
        Dim circnurse As String
        Dim drains As String
        Dim spongecount As String
        ''' <summary>
        ''' biosy is filled from the op_biopsy column and written back to that column unquoted.
        ''' </summary>
        Dim biosy As Integer
        ' **************************************************
        Dim y_sDt As Date
        Dim y_eDt As Date
        Dim sDt As Date
        Dim eDt As Date
        Dim m_sDt As Date
        Dim m_eDt As Date
        Dim h_sDt As Date
        Dim h_eDt As Date
        ' **************************************************
        Dim Ymd As String
        Dim Conv As Boolean

    End Structure

    ' 환자 정보 반환 구조체
    Friend Structure InjukRecord
        ''' <summary>
        ''' opAuto and the patient fields below are filled by ijR_Setting from the wj, bh, it/ich
        ''' and bsh tables, not from the operation table.
        ''' </summary>
        Dim opAuto As Integer
        Dim NotYeyak As Boolean

        Dim Saup As String
        Dim Chart As String
        Dim Suname As String
        Dim Yuhyung As String
        Dim Sex As String
        Dim Age As String
        Dim Birthday As String
        Dim Bohoja As String
        Dim Ibymd As String
        Dim Teymd As String
        Dim bsCode As String
        Dim Jinchal As String
        Dim Weibgu As String
        '==================================
        Dim op As OperationModel    ' 수정, 저장시 
    End Structure

    ''' <summary>
    ''' Makes sure the operation, operationlog and operationbase tables exist. GetBaseList repeats
    ''' the operationbase call before reading, so it works even if this was never run.
    ''' </summary>
    Friend Sub SusulTableCreate()
        TableCreate(myCon, "", WSREC.DBDir, "operation")
        TableCreate(myCon, "", WSREC.DBDir, "operationlog")
        TableCreate(myCon, "", WSREC.DBDir, "operationbase")
    End Sub

    ''' <summary>
    ''' Builds an operationRecord from any DataRow that carries op_ columns. A column missing from
    ''' the row's table becomes an empty string for text fields, so rows from narrower SELECTs still
    ''' map.
    ''' </summary>
    Friend Function opReadFromdR(dRc As DataRow) As operationRecord
        Dim opR As operationRecord
        Dim dR As DataRow
        Dim sDate As String
        Dim eDate As String
        dR = dRc
        opR = New operationRecord

        ' FCR checks the row's table schema first and returns Nothing for an absent column instead
        ' of letting dR(Str) throw on an unknown name.
        Dim FCR = Function(Str As String) As String
                      If dR.Table.Columns.Contains(Str) Then
                          Return CStr(dR(Str))
                      Else
                          Return Nothing
                      End If
                  End Function

        With opR
            ' The integer fields (Auto, y_Hour, y_Min, biosy) go through CInt directly, without
            ' the If(..., "") guard the text fields use.
            .Auto = CInt(FCR("op_auto"))
            .Saup = Trim(If(FCR("op_saup"), ""))
            .Chart = Trim(If(FCR("op_chart"), ""))
            .Yuhyung = Trim(If(FCR("op_yuhyung"), ""))
            .Jinchal = Trim(If(FCR("op_jinchal"), ""))
            .Suname = Trim(If(FCR("op_suname"), ""))
            .Bohoja = Trim(If(FCR("op_bohoja"), ""))
            .Weibgu = Trim(If(FCR("op_weibgu"), ""))
            .Sex = Trim(If(FCR("op_sex"), ""))
            .Age = Trim(If(FCR("op_age"), ""))
            .Birthday = Trim(If(FCR("op_birthday"), ""))
            .Ibymd = Trim(If(FCR("op_ibymd"), ""))
            .bsCode = Trim(If(FCR("op_bscode"), ""))
            .Gubun = Trim(If(FCR("op_gubun"), ""))
            .Gubun2 = Trim(If(FCR("op_gubun2"), ""))

            .y_Symd = Trim(If(FCR("op_y_symd"), ""))
            .y_Stime = Trim(If(FCR("op_y_stime"), ""))
            .y_Eymd = Trim(If(FCR("op_y_eymd"), ""))
            .y_Etime = Trim(If(FCR("op_y_etime"), ""))
            .y_Hour = CInt(FCR("op_y_hour"))
            .y_Min = CInt(FCR("op_y_min"))

            .Symd = Trim(If(FCR("op_symd"), ""))
            .Stime = Trim(If(FCR("op_stime"), ""))
            .Eymd = Trim(If(FCR("op_eymd"), ""))
            .Etime = Trim(If(FCR("op_etime"), ""))
            .Doctor = Trim(If(FCR("op_doctor"), ""))
            .DoctorName = Trim(If(FCR("op_doctorname"), ""))
            .Nurse = Trim(If(FCR("op_nurse"), ""))
            .NurseName = Trim(If(FCR("op_nursename"), ""))
            .Room = Trim(If(FCR("op_room"), ""))
            .RoomName = Trim(If(FCR("op_roomname"), ""))
            .JindanMyung = Trim(If(FCR("op_jindanmyung"), ""))
            .SusulMyung = Trim(If(FCR("op_susulmyung"), ""))
            .SusulPosition = Trim(If(FCR("op_susulposition"), ""))
            .SusulPositionName = Trim(If(FCR("op_susulpositionname"), ""))
            .Memo = Trim(If(FCR("op_memo"), ""))
            .DC = Trim(If(FCR("op_dc"), ""))
            .DcSayu = Trim(If(FCR("op_dcsayu"), ""))
            .InUser = Trim(If(FCR("op_inuser"), ""))
            .InDate = Trim(If(FCR("op_indate"), ""))
            .inSign = Trim(If(FCR("op_insign"), ""))
            .upUser = Trim(If(FCR("op_upuser"), ""))
            .upDate = Trim(If(FCR("op_update"), ""))
            .upSign = Trim(If(FCR("op_upsign"), ""))
            .dcUser = Trim(If(FCR("op_dcuser"), ""))
            .dcDate = Trim(If(FCR("op_dcdate"), ""))
            .dcSign = Trim(If(FCR("op_dcsign"), ""))

            .m_Symd = Trim(If(FCR("op_m_symd"), ""))
            .m_Stime = Trim(If(FCR("op_m_stime"), ""))
            .m_Eymd = Trim(If(FCR("op_m_eymd"), ""))
            .m_Etime = Trim(If(FCR("op_m_etime"), ""))
            .m_Gubun = Trim(If(FCR("op_m_gubun"), ""))
            .m_Doctor = Trim(If(FCR("op_m_doctor"), ""))
            .m_DoctorName = Trim(If(FCR("op_m_doctorname"), ""))
            .m_Nurse = Trim(If(FCR("op_m_nurse"), ""))
            .m_NurseName = Trim(If(FCR("op_m_nursename"), ""))
            .m_Anesth = Trim(If(FCR("op_m_anesth"), ""))
            .m_Anesthname = Trim(If(FCR("op_m_anesthname"), ""))
            .m_Memo = Trim(If(FCR("op_m_memo"), ""))

            .h_Symd = Trim(If(FCR("op_h_symd"), ""))
            .h_Stime = Trim(If(FCR("op_h_stime"), ""))
            .h_Eymd = Trim(If(FCR("op_h_eymd"), ""))
            .h_Etime = Trim(If(FCR("op_h_etime"), ""))
            .h_Doctor = Trim(If(FCR("op_h_doctor"), ""))
            .h_DoctorName = Trim(If(FCR("op_h_doctorname"), ""))
            .h_Nurse = Trim(If(FCR("op_h_nurse"), ""))
            .h_NurseName = Trim(If(FCR("op_h_nursename"), ""))

            .asst1 = Trim(If(FCR("op_asst1"), ""))
            .asst2 = Trim(If(FCR("op_asst2"), ""))
            .scrubnurse = Trim(If(FCR("op_scrubnurse"), ""))
            .circnurse = Trim(If(FCR("op_circnurse"), ""))
            .drains = Trim(If(FCR("op_drains"), ""))
            .spongecount = Trim(If(FCR("op_spongecount"), ""))
            .biosy = CInt(FCR("op_biopsy"))

            ' A missing op_conv column gives Nothing, and Nothing = "1" compares as False in VB,
            ' so Conv defaults to False.
            .Conv = (FCR("op_conv") = "1")
            ' Each pair is rebuilt into a parseable string before IsDate. Val turns "0930" into
            ' 930, which Format "00:00" prints as "09:30", and an eight-digit yyyyMMdd value gets
            ' dashes from "0000-00-00". Blank text gives Val 0, so the result is "0000-00-00
            ' 00:00", which fails IsDate and leaves y_sDt unset.
            sDate = Format(Val(.y_Symd), "0000-00-00 ") & Format(Val(.y_Stime), "00:00")
            eDate = Format(Val(.y_Eymd), "0000-00-00 ") & Format(Val(.y_Etime), "00:00")
            If IsDate(sDate) Then .y_sDt = CDate(sDate)
            If IsDate(eDate) Then .y_eDt = CDate(eDate)

            ' Same conversion for the actual start and end into sDt and eDt.
            sDate = Format(Val(.Symd), "0000-00-00 ") & Format(Val(.Stime), "00:00")
            eDate = Format(Val(.Eymd), "0000-00-00 ") & Format(Val(.Etime), "00:00")
            If IsDate(sDate) Then .sDt = CDate(sDate)
            If IsDate(eDate) Then .eDt = CDate(eDate)

            ' Same conversion for the m_ pair.
            sDate = Format(Val(.m_Symd), "0000-00-00 ") & Format(Val(.m_Stime), "00:00")
            eDate = Format(Val(.m_Eymd), "0000-00-00 ") & Format(Val(.m_Etime), "00:00")
            If IsDate(sDate) Then .m_sDt = CDate(sDate)
            If IsDate(eDate) Then .m_eDt = CDate(eDate)

            ' Same conversion for the h_ pair.
            sDate = Format(Val(.h_Symd), "0000-00-00 ") & Format(Val(.h_Stime), "00:00")
            eDate = Format(Val(.h_Eymd), "0000-00-00 ") & Format(Val(.h_Etime), "00:00")
            If IsDate(sDate) Then .h_sDt = CDate(sDate)
            If IsDate(eDate) Then .h_eDt = CDate(eDate)

            ' Order matters here: Ymd starts empty, takes Symd if present, and only falls back to
            ' y_Symd when Symd was blank.
            If .Symd <> "" Then .Ymd = .Symd
            If .Ymd = "" Then .Ymd = .y_Symd

        End With

        Return opR
    End Function

    ''' <summary>
    ''' Rebuilds the combo from the doctor table for the day Ymd. A doctor is listed when doctor_ymd
    ''' is on or before Ymd and doctor_jungji is either empty or on or after Ymd. Kwamok optionally
    ''' narrows the list, and ALL adds a blank-key "all" entry at the top.
    ''' </summary>
    Friend Sub ComboSet_Doctor(Cmb As ComboBoxEx, Ymd As String,
                               Optional Kwamok As String = "",
                               Optional ALL As Boolean = False)
        Dim sql As String
        Dim dt As DataTable
        Dim sCode As String

        ' The current selection is read before DataSource is cleared, because clearing it resets
        ' SelectedValue.
        sCode = Cmb.SelectedValue

        ' An empty Ymd means today, in the same yyyyMMdd form the doctor columns are compared
        ' against.
        If Ymd = "" Then Ymd = Format(Date.Now, "yyyyMMdd")

        Cmb.DataSource = Nothing
        Dim data As Dictionary(Of String, String) = New Dictionary(Of String, String)

        ' Added before the query rows so the "all" entry sits first and owns the empty key.
        If ALL Then data.Add("", "▒ 전체 ▒")

        sql = " SELECT doctor_code, doctor_name FROM doctor"
        sql &= " WHERE ((doctor_jungji = '' AND doctor_ymd <= '" & SqlStr(Ymd, 0) & "' ) "
        sql &= " OR (doctor_jungji <> '' AND doctor_ymd <= '" & SqlStr(Ymd, 0) & "' AND doctor_jungji >= '" & SqlStr(Ymd, 0) & "' ))"
        If Kwamok <> "" Then
            sql &= " AND doctor_kwamok = '" & SqlStr(Kwamok, 0) & "' "
        End If
        ' Rows come sorted by code and then newest doctor_ymd first. The ContainsKey check
        ' therefore keeps only the newest row for each code, so a doctor with two qualifying rows
        ' appears once, under the later name.
        sql &= " ORDER BY doctor_code, doctor_ymd DESC "
        dt = My_SELECT(myCon, sql, WSREC.DBDir)

        If dt.Rows.Count > 0 Then
            For Each dRc As DataRow In dt.Rows
                Dim Code As String = Trim(dRc("doctor_code") & "")
                Dim DrName As String = Trim(dRc("doctor_name") & "")
                If Not data.ContainsKey(Code) Then
                    data.Add(Code, Code & " / " & DrName)
                End If
            Next
        End If

        ' An empty dictionary still gets one blank entry, so the BindingSource never binds to
        ' nothing.
        If data.Count = 0 Then
            data.Add("", "")
        End If
        ' Key and Value are the KeyValuePair properties exposed when the dictionary is bound
        ' through BindingSource.
        Cmb.ValueMember = "Key"
        Cmb.DisplayMember = "Value"
        Cmb.DataSource = New BindingSource(data, Nothing)
        dt.Dispose()
        dt = Nothing

        ' The earlier selection is restored only when it was non-blank.
        If Trim(sCode) <> "" Then Cmb.SelectedValue = sCode

    End Sub

    ''' <summary>
    ''' 신체 마취 콤보( DP테이블 사용 )
    ''' </summary>
    ''' <param name="Cmb">콤보 객체</param>
    Friend Sub ComboSet_MachiDoctor(Cmb As ComboBoxEx)
        ' Same rebuild pattern as ComboSet_Doctor, but the source is the dp table filtered by
        ' dp_gubun = '03' with the '00' code excluded. There is no date filter and no "all" entry.
        Dim sql As String
        Dim dt As DataTable
        Dim sCode As String

        sCode = Cmb.SelectedValue

        Cmb.DataSource = Nothing
        Dim data As Dictionary(Of String, String) = New Dictionary(Of String, String)

        sql = " SELECT dp_code, dp_myung FROM dp "
        sql &= " WHERE dp_gubun = '03' "
        sql &= " AND dp_code <> '00' "
        sql &= " ORDER BY dp_code "
        dt = My_SELECT(myCon, sql, WSREC.DBDir)

        If dt.Rows.Count > 0 Then
            For Each dRc As DataRow In dt.Rows
                Dim Code As String = Trim(dRc("dp_code") & "")
                Dim DrName As String = Trim(dRc("dp_myung") & "")
                If Not data.ContainsKey(Code) Then
                    data.Add(Code, Code & " / " & DrName)
                End If
            Next
        End If

        ' Same blank placeholder as in ComboSet_Doctor when dp returns no rows.
        If data.Count = 0 Then
            data.Add("", "")
        End If
        Cmb.ValueMember = "Key"
        Cmb.DisplayMember = "Value"
        Cmb.DataSource = New BindingSource(data, Nothing)
        dt.Dispose()
        dt = Nothing

        If Trim(sCode) <> "" Then Cmb.SelectedValue = sCode

    End Sub


    ''' <summary>
    ''' 수술 기초 항목 리스트
    ''' </summary>
    Friend Function GetBaseList(gubun As String) As List(Of OperationBaseModel)
        ' Creates operationbase on demand before reading it. The second GetList argument is
        ' appended as extra WHERE text, which is why it starts with AND.
        TableCreate(myCon, "", WSREC.DBDir, "operationbase")
        Return OperationBaseData.GetList("ob_code, ob_name, ob_myung", $"AND ob_gubun = '{SqlStr(gubun, 0)}' ORDER BY ob_code")
    End Function

    ''' <summary>
    ''' Fills the combo from operationbase items of one ob_gubun, showing "code / myung" and binding
    ''' the code as value.
    ''' </summary>
    Friend Sub ComboSet_Base(Cmb As ComboBoxEx, Gubun As String, Optional ALL As Boolean = False)
        Dim sCode As String = Cmb.SelectedValue
        Cmb.DataSource = Nothing
        Dim data As Dictionary(Of String, String) = New Dictionary(Of String, String)

        ' The empty key is always taken here, either by the "all" label or by a blank line, so the
        ' list always starts with a no-choice row.
        If ALL Then data.Add("", "▒ 전체 ▒") Else data.Add("", "")

        Dim lst = GetBaseList(Gubun)

        lst.ToDictionary(Function(x) x.code, Function(x) $"{x.code} / {x.myung}")

        If lst.Count > 0 Then
            ' Unlike the other combo builders this uses Dictionary.Add without a ContainsKey
            ' check. Two items sharing a code, or an item with an empty code, make Add throw
            ' ArgumentException.
            lst.ForEach(Sub(x) data.Add(x.code, $"{x.code} / {x.myung}"))
        End If

        Cmb.ValueMember = "Key"
        Cmb.DisplayMember = "Value"
        Cmb.DataSource = New BindingSource(data, Nothing)

        If Trim(sCode) <> "" Then Cmb.SelectedValue = sCode
    End Sub

    ''' <summary>
    ''' Maps the op_gubun status codes "1" to "5" to their display labels and anything else to "".
    ''' Get_SusulGubunText does the same except for the "5" label.
    ''' </summary>
    Friend Function GetGubun_ToString(Gubun As String)
        Select Case Gubun
            Case "1"
                Return "예약"
            Case "2"
                Return "확정"
            Case "3"
                Return "수술중"
            Case "4"
                Return "회복중"
            Case "5"
                Return "수술완료"
            Case Else
                Return ""
        End Select
    End Function

    ''' <summary>
    ''' Builds the multi-line text for one operation: a time range and room line, then patient,
    ''' operation name, surgeon and status lines, ending with a dashed separator and no trailing
    ''' line break.
    ''' </summary>
    Friend Function MakeSusulStr(opR As operationRecord)
        Dim retVal As String

        ' This is a text comparison, so Gubun "3", "4" or "5" selects the actual times, while "1",
        ' "2" or blank selects the reserved ones.
        If opR.Gubun >= "3" Then
            retVal = "◈ " & Format(Val(opR.Stime), "00:00") & "~"
            ' An open-ended operation prints no end time. For example, Stime "1405" with empty
            ' Etime and room "R1" gives "◈ 14:05~(R1)".
            retVal &= If(opR.Etime = "", "", Format(Val(opR.Etime), "00:00")) & "(" & opR.RoomName & ")" & vbCrLf
        Else
            ' The reserved branch always formats the end time, so an empty y_Etime prints as
            ' "00:00".
            retVal = "◈ " & Format(Val(opR.y_Stime), "00:00") & "~"
            retVal &= Format(Val(opR.y_Etime), "00:00") & "(" & opR.RoomName & ")" & vbCrLf
        End If

        retVal &= " 환자명: " & opR.Suname & "(" & opR.Chart & ")" & vbCrLf
        retVal &= " 수술명: " & opR.SusulMyung & vbCrLf
        retVal &= " 집도의: " & opR.DoctorName & vbCrLf
        retVal &= " 상태   : " & GetGubun_ToString(opR.Gubun) & vbCrLf
        retVal &= "-------------------------------"
        Return retVal
    End Function

    ''' <summary>
    ''' Fills ijR with patient data for Chart as of Ymd and returns False when the chart is blank or
    ''' has no wj row. The base data comes from wj, with Yuhyung taken from the latest bh row up to
    ''' Ymd. An admission covering Ymd then overrides Yuhyung and sets Weibgu "1", and the latest
    ''' bsh row for that admission overrides Jinchal and bsCode. Without such an admission Weibgu is
    ''' "2" and the admission fields stay Nothing.
    ''' </summary>
    Friend Function ijR_Setting(Chart As String, Ymd As String, ByRef ijR As InjukRecord) As Boolean
        Dim sql As String
        Dim dt As DataTable

        ' Resetting the ByRef structure first keeps values from a previous call out of a failed or
        ' partial result.
        ijR = Nothing
        If Trim(Chart) = "" Then
            Return False
        End If

        ' The correlated subquery picks the newest bh_yuhyung on or before Ymd. When no such row
        ' exists, yuhyung comes back NULL and ends up as an empty string.
        sql = " SELECT wj_chart, wj_suname, wj_jinchal, wj_sex, wj_birthday, (SELECT bh_yuhyung FROM bh WHERE bh_chart = wj_chart AND bh_chymd <= '" & SqlStr(Ymd, 0) & "' ORDER BY bh_chymd DESC LIMIT 1) yuhyung FROM wj "
        sql &= " WHERE wj_chart = '" & SqlStr(Chart, 0) & "'"
        dt = My_SELECT(myCon, sql, WSREC.DBDir)

        If dt.Rows.Count > 0 Then
            With dt.Rows(0)
                ijR.Chart = Trim(.Item("wj_chart") & "")
                ijR.Suname = Trim(.Item("wj_suname") & "")
                ijR.Sex = Trim(.Item("wj_sex") & "")
                ijR.Birthday = Trim(.Item("wj_birthday") & "")
                ' Only a leading number within the first three characters of AgeCalculate's text
                ' survives Val. It is then stored back into the string field Age.
                ijR.Age = Val(Left(AgeCalculate(Ymd, ijR.Birthday), 3))
                ijR.Jinchal = Trim(.Item("wj_jinchal") & "")
                ijR.Yuhyung = Trim(.Item("yuhyung") & "")
                ' Saup is derived from the wj jinchal here. The later bsh override of Jinchal does
                ' not recompute it.
                ijR.Saup = DoctorSaupSeek3(ijR.Jinchal, Ymd)
            End With
        Else
            Msg("인적사항이 존재하지 않습니다.", MessageBoxButtons.OK, 1, "")
            dt.Dispose()
            dt = Nothing
            Return False
        End If
        dt.Dispose()
        dt = Nothing

        ' The join finds an admission started on or before Ymd whose ich period covers Ymd (an
        ' open end counts) and whose ch_jabo sorts below '1'.
        sql = " SELECT it_ibymd, it_teymd, it_guardianname, ch_yuhyung FROM it, ich "
        sql &= " WHERE it_auto = ch_itauto "
        sql &= " AND it_chart = '" & SqlStr(Chart, 0) & "' "
        sql &= " AND it_ibymd <= '" & SqlStr(Ymd, 0) & "' "
        sql &= " AND (ch_startymd <= '" & SqlStr(Ymd, 0) & "' "
        sql &= "      AND (ch_endymd = '' OR ch_endymd >= '" & SqlStr(Ymd, 0) & "') "
        sql &= "     ) "
        sql &= " AND ch_jabo < '1' "
        ' Newest ch_startymd first, so row 0 is the most recently started matching period.
        sql &= " ORDER BY ch_startymd DESC "
        dt = My_SELECT(myCon, sql, WSREC.DBDir)
        If dt.Rows.Count > 0 Then
            With dt.Rows(0)
                ijR.Ibymd = Trim(.Item("it_ibymd") & "")
                ijR.Teymd = Trim(.Item("it_teymd") & "")
                ijR.Bohoja = Trim(.Item("it_guardianname") & "")
                ijR.Yuhyung = Trim(.Item("ch_yuhyung") & "")
                ' Weibgu "1" marks that an admission row was found. The Else branch below sets
                ' "2".
                ijR.Weibgu = "1"
            End With
            dt.Dispose()
            dt = Nothing

            ' The bsh lookup is tied to the admission found above through bsh_ibymd, taking its
            ' latest bsh_ymd up to Ymd.
            sql = " SELECT bsh_jinchal, bsh_bscode FROM bsh "
            sql &= " WHERE bsh_chart = '" & SqlStr(Chart, 0) & "' "
            sql &= " AND bsh_ibymd = '" & SqlStr(ijR.Ibymd, 0) & "' "
            sql &= " AND bsh_ymd <= '" & SqlStr(Ymd, 0) & "' "
            sql &= " ORDER BY bsh_ymd DESC "
            dt = My_SELECT(myCon, sql, WSREC.DBDir)
            ' Without a bsh row, Jinchal keeps the wj value and bsCode stays Nothing.
            If dt.Rows.Count > 0 Then
                ijR.Jinchal = Trim(dt.Rows(0)("bsh_jinchal") & "")
                ijR.bsCode = Trim(dt.Rows(0)("bsh_bscode") & "")
            End If
        Else
            ' No admission: Ibymd, Teymd, Bohoja and bsCode keep their reset defaults.
            ijR.Weibgu = "2"
        End If

        ' Disposes whichever table is still held, either the bsh result or the empty admission
        ' result from the Else path.
        If dt IsNot Nothing Then dt.Dispose()
        dt = Nothing

        Return True

    End Function

    ''' <summary>
    ''' Writes the diagnosis rows for a patient and day into the sheet's columns named 코드, 명칭, 개시일자
    ''' and 특정기호. The rows are fetched by late-bound reflection into cspSeek.dll.
    ''' </summary>
    Friend Sub Sk_SpreadDisplay(Sv As FarPoint.Win.Spread.SheetView,
                                Saup As String, Ymd As String,
                                Chart As String, Yuhyung As String,
                                Weibgu As String, Jinchal As String)
        Dim dt As DataTable
        ' GetDataTable_Sk is called late-bound through the object DllReflection returns, so its
        ' signature is checked only at run time.
        With DllReflection("cspSeek.dll", "clsSeek")
            dt = .GetDataTable_Sk(Ymd, Saup, Chart, Yuhyung, Weibgu)

        End With

        ' No data leaves the sheet exactly as it was, including its row count.
        If dt Is Nothing OrElse dt.Rows.Count <= 0 Then
            Exit Sub
        End If

        With Sv
            ' Row starts at -1 so the first increment addresses row 0.
            Dim Row As Integer = -1
            For Each dRc As DataRow In dt.Rows
                Dim Sick As String      ' 상병코드
                Dim sYmd As String      ' 개시일자
                Dim Qdat As String      ' 상병명
                Dim Part As String      ' 상병구분
                Dim Kwamok As String    ' 상병과목
                Dim Result As String    ' 상병결과
                Dim Sanghae As String   ' 상해외인
                Dim Special As String   ' 특정기호

                Row += 1
                ' The sheet grows in blocks of 100 rows only when the next row would fall outside
                ' it. The final RowCount assignment trims the spare rows afterwards.
                If Row >= .RowCount Then .RowCount += 100

                Sick = Trim(dRc("js_skcode") & "")
                ' Codes longer than three characters get a dot after the third, so a
                ' five-character code "ABCDE" is shown as "ABC.DE". Get_SkMyung removes the dot
                ' again before its lookup.
                If Len(Sick) > 3 Then Sick = Left(Sick, 3) & "." & Mid(Sick, 4)

                sYmd = Trim(dRc("js_symd") & "")
                Qdat = Trim(dRc("js_etc4") & "")
                ' js_etc4 wins when filled. Otherwise the name is looked up from sk by the dotted
                ' code as of the diagnosis start day.
                If Qdat = "" Then
                    Qdat = Get_SkMyung(Sick, sYmd)
                End If
                Part = Trim(dRc("js_part") & "")        ' 상병구분은 그리드에 표시 되지 않는다.
                Kwamok = Trim(dRc("js_kwamok") & "")    ' 상병과목은 그리드에 표시되지 않는다.
                Result = Trim(dRc("js_result") & "")    ' 상병결과는 그리드에 표시 되지 않는다.
                Sanghae = Trim(dRc("js_sanghae") & "")  ' 상해외인은 그리드에 표시 되지 않는다.
                Special = Trim(dRc("js_specialcode") & "")
                ' Cells are addressed by column label rather than position, so the sheet must
                ' define columns with these exact labels.
                .Cells(Row, .Columns("코드").Index).Value = Sick
                .Cells(Row, .Columns("명칭").Index).Value = Qdat
                .Cells(Row, .Columns("개시일자").Index).Value = Format(Val(sYmd), "0000-00-00")
                .Cells(Row, .Columns("특정기호").Index).Value = Special

            Next

            ' Cuts the sheet back to the last row holding data, dropping the unused part of the
            ' last 100-row block.
            .RowCount = .GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data) + 1

        End With

    End Sub

    ''' <summary>
    ''' Returns the newest sk name for the code on or before Ymd, or "" when none exists. A trimmed,
    ''' case-insensitive WSREC.Setup84 of "Y" selects sk_engmyung, and anything else selects
    ''' sk_kormyung.
    ''' </summary>
    Private Function Get_SkMyung(skCode As String, Ymd As String) As String
        Dim dt As DataTable
        Dim sql As String
        Dim retVal As String
        Dim skTable As String = "sk"

        retVal = ""
        sql = "SELECT sk_kormyung, sk_engmyung, sk_mansung, sk_imperfect, sk_etc1"
        sql &= vbLf & "FROM " & skTable & " "
        ' The dot added for display in Sk_SpreadDisplay is stripped so the code matches sk_code as
        ' stored.
        sql &= vbLf & "WHERE sk_code = '" & SqlStr(Replace(skCode, ".", ""), 0) & "' "
        sql &= vbLf & "  AND sk_ymd <= '" & SqlStr(Ymd, 0) & "' "
        sql &= vbLf & "ORDER BY sk_ymd DESC "
        dt = My_SELECT(myCon, sql, WSREC.DBDir)

        If dt.Rows.Count > 0 Then
            If UCase(Trim(WSREC.Setup84)) = "Y" Then
                retVal = Trim(dt.Rows(0)("sk_engmyung") & "")
            Else
                retVal = Trim(dt.Rows(0)("sk_kormyung") & "")
            End If
        End If
        dt = Nothing

        Return retVal

    End Function

    ''' <summary>
    ''' 콤보, List Text= 값 / 명칭 형태 스트링 값 추출
    ''' </summary>
    ''' <param name="Text">값 / 명칭 텍스트</param>
    ''' <param name="Index">[0] 값, [1] 명칭 리턴</param>
    ''' <returns>값 또는 명칭 텍스트</returns>
    Friend Function ReturnValue(Text As String, Index As Integer) As String
        ' The limit of 2 splits only at the first "/", so any later slash stays in the name part.
        ' "01 / ABC" gives "01" for index 0 and "ABC" for index 1.
        Dim s = Split(Text, "/", 2)
        ' Text without a slash yields a single element, so asking for index 1 returns "" rather
        ' than throwing. The same holds for any index above 1.
        If UBound(s) < Index Then
            Return ""
        End If

        ' Trim removes the spaces around the separator in the "code / name" form the combos
        ' display.
        Return Trim(s(Index))

    End Function

    ''' <summary>
    ''' 수술 기록
    ''' </summary>
    ''' <param name="opAuto">operation Auto</param>
    ''' <returns>수술 구조체</returns>
    Friend Function opRead_byAuto(opAuto As Integer) As operationRecord
        ' Loads one operation row by op_auto. When the row is missing, the returned record is
        ' empty, with Auto 0, which callers use to detect the missing row.
        Dim Sql As String
        Dim opR As operationRecord
        Dim dt As DataTable
        opR = New operationRecord

        Sql = " SELECT * FROM operation "
        Sql &= " WHERE op_auto = " & opAuto
        dt = My_SELECT(myCon, Sql, WSREC.DBDir)
        ' SELECT * gives opReadFromdR every op_ column, so no field falls back to its
        ' missing-column default.
        If dt.Rows.Count > 0 Then
            opR = opReadFromdR(dt.Rows(0))
        End If
        dt.Dispose()
        dt = Nothing

        Return opR

    End Function

    ''' <summary>
    ''' Copies the stored state of an operation into operationlog, tagged with LogGubun, the user,
    ''' the computer name and the sign number.
    ''' </summary>
    Friend Sub SusulTableSave_Log(LogGubun As String,
                                  opAuto As Integer,
                                  ID As String,
                                  EMRSignAuto As String,
                                  Optional Yeyak As Boolean = False)

        Dim opR As operationRecord

        ' The record is re-read from the database, so the log reflects what is stored rather than
        ' any unsaved values on screen.
        opR = opRead_byAuto(opAuto)

        ' Nothing is logged for an op_auto that no longer exists. The opAuto argument of 0 is
        ' ignored on the LogSave path.
        If opR.Auto > 0 Then
            SusulTableSave(opR, 0, ID, EMRSignAuto, Yeyak, True, LogGubun)
        End If

    End Sub


    ''' <summary>
    ''' 수술 데이터 저장
    ''' </summary>
    ''' <param name="opR">수술 Record</param>
    ''' <param name="opAuto">opAuto</param>
    Friend Sub SusulTableSave(ByRef opR As operationRecord,
                               opAuto As Integer,
                               ID As String,
                               EMRSignAuto As String,
                               Optional Yeyak As Boolean = False,
                               Optional LogSave As Boolean = False,
                               Optional LogGubun As String = "")

        ' One SQL builder serves three modes. LogSave writes a REPLACE into operationlog, opAuto >
        ' 0 writes an UPDATE of that row, and anything else writes a REPLACE that creates a new
        ' operation row. Each segment ends in ", " so the next can follow, and each mode closes
        ' the SET list with a final field that has no comma. Appends must therefore stay in this
        ' order.
        Dim sql As String

        ' The log row carries its own metadata and the source op_auto, followed by the full copy
        ' of the operation fields appended below.
        If LogSave Then
            sql = $" 
                REPLACE operationlog SET 
                op_loggubun = '{SqlStr(LogGubun, 0)}', 
                op_loguser = '{SqlStr(ID, 0)}', 
                op_logcomputer = '{SqlStr(My.Computer.Name, 0)}', 
                op_logsign = '{SqlStr(EMRSignAuto, 0)}', 
                op_auto = '{opR.Auto}', "
        ElseIf opAuto > 0 Then
            ' The WHERE clause for this UPDATE is appended only at the end, in the opAuto > 0
            ' branch.
            sql = "
                UPDATE operation SET "
        Else
            ' No op_auto is given, so the new key comes from the table. Get_OpAuto reads it back
            ' afterwards.
            sql = "
                REPLACE operation SET "
        End If

        ' Patient and status columns are written in every mode.
        sql &= $"
                op_saup = '{SqlStr(opR.Saup, 0)}', 
                op_chart = '{SqlStr(opR.Chart, 0)}', 
                op_yuhyung = '{SqlStr(opR.Yuhyung, 0)}', 
                op_jinchal = '{SqlStr(opR.Jinchal, 0)}', 
                op_suname = '{SqlStr(opR.Suname, 0)}', 
                op_bohoja = '{SqlStr(opR.Bohoja, 0)}', 
                op_weibgu = '{SqlStr(opR.Weibgu, 0)}', 
                op_sex = '{SqlStr(opR.Sex, 0)}', 
                op_age = '{SqlStr(opR.Age, 0)}', 
                op_birthday = '{SqlStr(opR.Birthday, 0)}', 
                op_ibymd = '{SqlStr(opR.Ibymd, 0)}', 
                op_gubun = '{SqlStr(opR.Gubun, 0)}', 
                op_gubun2 = '{SqlStr(opR.Gubun2, 0)}', "

        ' A plain update that is not a reservation leaves the stored y_ columns unchanged, because
        ' they are not in the SET list.
        If Yeyak Or LogSave Then
            sql &= $" 
                op_y_symd = '{SqlStr(opR.y_Symd, 0)}', 
                op_y_stime = '{SqlStr(opR.y_Stime, 0)}', 
                op_y_eymd = '{SqlStr(opR.y_Eymd, 0)}', 
                op_y_etime = '{SqlStr(opR.y_Etime, 0)}', 
                op_y_hour = {opR.y_Hour}, 
                op_y_min = {opR.y_Min}, "
        End If

        ' Actual-time, staff, m_, h_ and assistant columns are written in every mode. op_biopsy is
        ' the only unquoted value in this block.
        sql &= $"
                op_symd = '{SqlStr(opR.Symd, 0)}', 
                op_stime = '{SqlStr(opR.Stime, 0)}', 
                op_eymd = '{SqlStr(opR.Eymd, 0)}', 
                op_etime = '{SqlStr(opR.Etime, 0)}', 
                op_doctor = '{SqlStr(opR.Doctor, 0)}', 
                op_doctorname = '{SqlStr(opR.DoctorName, 0)}', 
                op_nurse = '{SqlStr(opR.Nurse, 0)}', 
                op_nursename = '{SqlStr(opR.NurseName, 0)}', 
                op_room = '{SqlStr(opR.Room, 0)}', 
                op_roomname = '{SqlStr(opR.RoomName, 0)}', 
                op_jindanmyung = '{SqlStr(opR.JindanMyung, 0)}', 
                op_susulmyung = '{SqlStr(opR.SusulMyung, 0)}', 
                op_susulposition = '{SqlStr(opR.SusulPosition, 0)}', 
                op_susulpositionname = '{SqlStr(opR.SusulPositionName, 0)}', 
                op_memo = '{SqlStr(opR.Memo, 0)}', 

                op_m_symd = '{SqlStr(opR.m_Symd, 0)}',
                op_m_stime = '{SqlStr(opR.m_Stime, 0)}',
                op_m_eymd = '{SqlStr(opR.m_Eymd, 0)}',
                op_m_etime = '{SqlStr(opR.m_Etime, 0)}',
                op_m_gubun = '{SqlStr(opR.m_Gubun, 0)}', 
                op_m_doctor = '{SqlStr(opR.m_Doctor, 0)}', 
                op_m_doctorname = '{SqlStr(opR.m_DoctorName, 0)}',
                op_m_anesth = '{SqlStr(opR.m_Anesth, 0)}', 
                op_m_anesthname = '{SqlStr(opR.m_Anesthname, 0)}', 
                op_m_memo = '{SqlStr(opR.m_Memo, 0)}', 

                op_h_symd = '{SqlStr(opR.h_Symd, 0)}',
                op_h_stime = '{SqlStr(opR.h_Stime, 0)}',
                op_h_eymd = '{SqlStr(opR.h_Eymd, 0)}',
                op_h_etime = '{SqlStr(opR.h_Etime, 0)}',
                op_h_doctor = '{SqlStr(opR.h_Doctor, 0)}', 
                op_h_doctorname = '{SqlStr(opR.h_DoctorName, 0)}', 
                op_h_nurse = '{SqlStr(opR.h_Nurse, 0)}', 
                op_h_nursename = '{SqlStr(opR.h_NurseName, 0)}', 

                op_asst1 = '{SqlStr(opR.asst1, 0)}',
                op_asst2 = '{SqlStr(opR.asst2, 0)}',
                op_scrubnurse = '{SqlStr(opR.scrubnurse, 0)}',
                op_circnurse = '{SqlStr(opR.circnurse, 0)}',
                op_drains = '{SqlStr(opR.drains, 0)}',
                op_spongecount = '{SqlStr(opR.spongecount, 0)}',
                op_biopsy = {SqlStr(opR.biosy, 0)}, "

        ' The log path copies the record's own DC and audit fields and exits here. It never
        ' changes opR.Auto and never calls YkSave.
        If LogSave Then
            sql &= " op_dc = '" & SqlStr(opR.DC, 0) & "', "
            sql &= " op_dcsayu = '" & SqlStr(opR.DcSayu, 0) & "', "
            sql &= " op_inuser = '" & SqlStr(opR.InUser, 0) & "', "
            sql &= " op_indate = '" & SqlStr(opR.InDate, 0) & "', "
            sql &= " op_insign = '" & SqlStr(opR.inSign, 0) & "', "
            sql &= " op_upuser = '" & SqlStr(opR.upUser, 0) & "', "
            sql &= " op_update = '" & SqlStr(opR.upDate, 0) & "', "
            sql &= " op_upsign = '" & SqlStr(opR.upSign, 0) & "', "
            sql &= " op_dcuser = '" & SqlStr(opR.dcUser, 0) & "', "
            sql &= " op_dcdate = '" & SqlStr(opR.dcDate, 0) & "', "
            ' This is the final field of the log statement, so it has no trailing comma.
            sql &= " op_dcsign = '" & SqlStr(opR.dcSign, 0) & "' "

            ' The log write runs before the Exit Sub below, since the normal save code after it
            ' does not run in this mode.
            My_EXECUTE(myCon, sql, WSREC.DBDir)
            Exit Sub

        End If

        ' Update path: the up fields are stamped with the server's now() as yyyyMMddHHmmss text,
        ' and only the row with this op_auto is changed.
        If opAuto > 0 Then
            ' 수정
            sql &= " op_upuser = '" & SqlStr(ID, 0) & "', "
            sql &= " op_update = DATE_FORMAT(now(), '%Y%m%d%H%i%s'), "
            sql &= " op_upsign = '" & SqlStr(EMRSignAuto, 0) & "' "
            sql &= " WHERE op_auto = " & opAuto
            My_EXECUTE(myCon, sql, WSREC.DBDir)
            ' opR is ByRef, so the caller sees the key that was updated.
            opR.Auto = opAuto

        Else
            ' 저장
            sql &= " op_inuser = '" & SqlStr(ID, 0) & "', "
            sql &= " op_indate = DATE_FORMAT(now(), '%Y%m%d%H%i%s'), "
            sql &= " op_insign = '" & SqlStr(EMRSignAuto, 0) & "', "
            sql &= " op_dc = '" & SqlStr(opR.DC, 0) & "' "

            My_EXECUTE(myCon, sql, WSREC.DBDir)
            ' The new key is taken as the highest non-DC op_auto for this chart. This assumes the
            ' row just inserted is that chart's newest.
            opR.Auto = Get_OpAuto(opR)

        End If

        ' The yk row is kept in step only for reservation saves, and only while the BaseListR 수술실
        ' 진료예약X flag is False.
        If Yeyak AndAlso BaseListR.수술실.진료예약X = False Then
            YkSave(opR, ID)
        End If

    End Sub
    ''' <summary>
    ''' Returns the highest op_auto for the chart whose op_dc is not '1'.
    ''' </summary>
    Private Function Get_OpAuto(opR As operationRecord) As Integer
        Dim Sql As String
        Dim retVal As Integer
        Dim dt As DataTable

        retVal = 0
        ' IFNULL makes the query return 0 instead of NULL when the chart has no such rows.
        Sql = " SELECT IFNULL(MAX(op_auto), 0) FROM operation "
        Sql &= " WHERE op_chart = '" & SqlStr(opR.Chart, 0) & "' "
        Sql &= " AND op_dc <> '1' "
        dt = My_SELECT(myCon, Sql, WSREC.DBDir)
        If dt.Rows.Count > 0 Then
            ' The single scalar column is converted implicitly to Integer.
            retVal = dt.Rows(0)(0)
        End If
        dt.Dispose()
        dt = Nothing

        Return retVal

    End Function


    ''' <summary>
    ''' Reads the yk_gubun value to use for operation reservations from labbase. It returns "" when
    ''' no row matches, and YkSave then writes nothing.
    ''' </summary>
    Friend Function Get_ykGubun() As String
        Dim Sql As String
        Dim retVal As String
        Dim dt As DataTable

        retVal = ""
        Sql = " SELECT lb_code FROM labbase "
        Sql &= " WHERE lb_index = 'S' "
        Sql &= " AND lb_gubun = '0' "
        Sql &= " AND lb_subcode = '2' "
        dt = My_SELECT(myCon, Sql, WSREC.DBDir)
        ' When several labbase rows match, the first row returned is used.
        If dt.Rows.Count > 0 Then
            retVal = Trim(dt.Rows(0)("lb_code") & "")
        End If
        dt.Dispose()
        dt = Nothing

        Return retVal

    End Function

    ''' <summary>
    ''' Finds the live yk row linked to an operation. The link is yk_etc1 holding the op_auto as
    ''' text, limited to the same chart and to rows whose yk_dc is not '1'. Returns 0 when none
    ''' exists.
    ''' </summary>
    Private Function GetYkAuto(Chart As String, opAuto As Integer) As Integer
        Dim sql As String
        Dim retVal As Integer
        Dim dt As DataTable

        retVal = 0
        sql = $" 
SELECT yk_auto FROM yk 
WHERE yk_chart = '{SqlStr(Chart, 0)}' 
AND yk_etc1 = '{opAuto}'
AND yk_dc <> '1' "

        dt = My_SELECT(myCon, sql, WSREC.DBDir)
        If dt.Rows.Count > 0 Then
            ' When more than one linked row exists, the first returned is taken.
            retVal = dt.Rows(0)(0)
        End If
        dt.Dispose()
        dt = Nothing

        Return retVal

    End Function
    ''' <summary>
    ''' Creates or updates the yk row that mirrors a reserved operation, keyed by the link GetYkAuto
    ''' looks up.
    ''' </summary>
    Private Sub YkSave(opR As operationRecord, ID As String)
        Dim sql As String
        Dim YkGubun As String
        Dim YkAuto As Integer

        ' A missing labbase setting stops the mirror entirely, before any lookup or write.
        YkGubun = Get_ykGubun()
        If YkGubun = "" Then
            Exit Sub
        End If

        ' opR.Auto must already hold the saved key, which SusulTableSave sets just before calling
        ' here.
        YkAuto = GetYkAuto(opR.Chart, opR.Auto)

        ' An existing linked row is updated in place. Otherwise a new one is inserted.
        If YkAuto > 0 Then
            sql = " UPDATE yk SET "
        Else
            sql = " REPLACE yk SET "
        End If

        sql &= " yk_gubun = '" & SqlStr(YkGubun, 0) & "', "
        sql &= " yk_chart = '" & SqlStr(opR.Chart, 0) & "', "
        sql &= " yk_yuhyung = '" & SqlStr(opR.Yuhyung, 0) & "', "
        sql &= " yk_ykymd = '" & SqlStr(opR.y_Symd, 0) & "', "
        ' Appending "00" turns the HHmm reservation time into HHmmss, for example "0930" becomes
        ' "093000".
        sql &= " yk_yktime = '" & SqlStr(opR.y_Stime, 0) & "00', "
        sql &= " yk_suname = '" & SqlStr(opR.Suname, 0) & "', "
        sql &= " yk_dymd  = DATE_FORMAT(now(), '%Y%m%d'), "
        sql &= " yk_dtime = DATE_FORMAT(now(), '%H%i%s'), "
        sql &= " yk_jinchal = '" & SqlStr(opR.Doctor, 0) & "', "
        sql &= " yk_ykname = '', "
        sql &= " yk_sayucode = '', "
        ' The reason text combines the parts as "[Gubun2] (RoomName)SusulMyung", for example "[A]
        ' (R1)X".
        sql &= $"yk_sayu = '[{SqlStr(opR.Gubun2, 0)}] ({SqlStr(opR.RoomName, 0)}){SqlStr(opR.SusulMyung, 0)}', "

        sql &= " yk_check = '0', "
        sql &= " yk_username = '" & SqlStr(ID, 0) & "', "
        sql &= " yk_sayugubun = '', "
        sql &= " yk_dc = '0' "

        ' The update re-checks yk_dc, so a row cancelled after the lookup is not revived.
        If YkAuto > 0 Then
            sql &= " WHERE yk_auto = " & YkAuto
            sql &= " AND yk_dc <> '1' "

        Else
            ' yk_etc1 is set only on insert. That creates the link once, and later updates find it
            ' through GetYkAuto.
            sql &= ", yk_etc1 = '" & opR.Auto & "' "
        End If

        My_EXECUTE(myCon, sql, WSREC.DBDir)

    End Sub

#End Region

#Region "공통 모듈"
    ''' <summary>
    ''' 수술 자료 삭제 
    ''' </summary>
    ''' <param name="opAuto">operation auto</param>
    ''' <param name="EMRSIGN">EMR Sign 사용 구분</param>
    ''' <param name="EMRSignAuto">sign auto 번호</param>
    ''' <param name="Ymd">기준 년월일</param>
    ''' <returns>TRUE=성공, FALSE=실패</returns>
    Friend Function Delete(opAuto As Integer,
                            EMRSIGN As Integer,
                            EMRSignAuto As String,
                            Ymd As String,
                           userID As String, Optional Yeyak As Boolean = False) As Boolean

        ' Returns False for a zero key without touching anything. When Yeyak is False, the
        ' deletion needs a passing EMR sign check and a passing certificate step first, and either
        ' failure returns False.
        If opAuto = 0 Then Return False

        ' Reservation deletes skip both the sign check and the certificate step.
        If Yeyak = False Then
            If EMRSignCheck(EMRSIGN, EMRSignAuto, "수술실", Ymd, "삭제") = False Then
                Return False
            End If

            If EMRCertProc(mUsrR, "삭제") = False Then
                Return False
            End If
        End If

        ' The actual removal and its result are left to OpController. This routine only adds the
        ' guards above.
        Return miteNo.Op.Controller.OpController.Instance.Delete(opAuto, userID, EMRSignAuto, True)

    End Function

    ''' <summary>
    ''' Marks the yk row linked to the operation as cancelled, setting yk_dc = '1' with the user and
    ''' a server-time stamp. It does nothing when no live linked row exists.
    ''' </summary>
    Friend Sub YkDelete(opAuto As Long, chart As String, ID As String)
        Dim sql As String
        Dim YkAuto As Integer

        YkAuto = GetYkAuto(chart, opAuto)
        ' GetYkAuto ignores rows already marked with yk_dc = '1', so cancelling twice does nothing
        ' the second time.
        If YkAuto > 0 Then
            sql = " UPDATE yk SET "
            sql &= " yk_dc = '1', "
            sql &= " yk_dcdate = DATE_FORMAT(now(), '%Y%m%d%H%i%s'), "
            sql &= " yk_dcuser = '" & SqlStr(ID, 0) & "' "
            sql &= " WHERE yk_auto = " & YkAuto
            My_EXECUTE(myCon, sql, WSREC.DBDir)
        End If
    End Sub

#End Region

#Region "화면 처리"

    ''' <summary>
    ''' Status text for op_gubun codes "1" to "5", with "" for anything else. Its "5" label is
    ''' shorter than the one in GetGubun_ToString.
    ''' </summary>
    Friend Function Get_SusulGubunText(Gubun As String) As String
        Select Case Gubun
            Case "1"
                Return "예약"
            Case "2"
                Return "확정"
            Case "3"
                Return "수술중"
            Case "4"
                Return "회복중"
            Case "5"
                Return "완료"
            Case Else
                Return ""
        End Select
    End Function


    ''' <summary>
    ''' EMR Sign 체크 처리
    ''' </summary>
    ''' <param name="EMRSIGN">EMR Sign Setup</param>
    ''' <param name="EMRSignAuto">EMR sign auto no. return</param>
    ''' <param name="ProgName">프로그램 명</param>
    ''' <param name="Ymd">기준일자</param>
    ''' <returns>TRUE = 사인 성공 혹은 사용하지 않음, FALSE=사인 버튼을 눌러서 사인 해야 저장 가능</returns>
    Friend Function EMRSignCheck(EMRSIGN As Integer, ByRef EMRSignAuto As String,
                                 ProgName As String, Ymd As String, Optional tMsg As String = "저장") As Boolean

        ' The EMRSIGN setting selects the mode. Mode 1 asks for a sign now through the late-bound
        ' clsLogin.EMRSignRequest and passes EMRSignAuto along to it. Mode 2 requires a sign
        ' number obtained beforehand. Any other value skips signing. tMsg fills the action word in
        ' the warning, which Delete sets to its delete label.
        Select Case EMRSIGN
            Case 1
                ' A False result shows the warning and blocks the caller's save or delete.
                If DllReflection("cspLogin.dll", "clsLogin").EMRSignRequest(mUsrR, Ymd, ProgName, Nothing, EMRSignAuto) = False Then
                    Msg("사인을 하셔야 " & tMsg & " 할 수 있습니다.!!", MessageBoxButtons.OK, 1, "")
                    Return False
                End If
            Case 2
                ' Val treats blank or non-numeric text as 0, so in mode 2 an empty EMRSignAuto
                ' blocks the action.
                If Val(EMRSignAuto) = 0 Then
                    Msg("사인을 하셔야 " & tMsg & " 할 수 있습니다.!!", MessageBoxButtons.OK, 1, "")
                    Return False
                End If
        End Select

        ' Reached after a successful sign, a present sign number, or an EMRSIGN value other than 1
        ' or 2.
        Return True
    End Function


    ''' <summary>
    ''' 수술실 콤보 기초 List
    ''' </summary>
    ''' <param name="gubun">1==수술실, 2==회복실</param>
    Public Sub SusulBaseFormLoad(gubun As String)
        ' Opens the base-list editor for the given gubun as a modal dialog. The call returns only
        ' after the form is closed.
        Dim frm As New frmSusulBase(gubun)

        frm.ShowDialog()

    End Sub

#End Region

End Module
