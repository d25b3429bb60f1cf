Imports Newtonsoft.Json
Imports miteNo.modEMRGallevel
Imports System.Net.Http
Imports System.Net.Http.Headers
Imports DevComponents.DotNetBar.Controls
Imports miteNo.modEMRGallevel.clsEMRFunc
Imports cspCalculateStructure
Imports cspCalculateStructure.clsCalculateStructure
Imports cspModCommon.modCommon
Imports miteNo.modJCModule
Imports System.Data.SqlClient
Imports FarPoint.Win.Spread
Imports miteNo.clsPtMulri
Imports cspModCommon
Imports cspModComRecord.modComRecord


''' <summary>
''' Reads and writes the instruction-order, schedule, list and progress tables behind a
''' treatment-scheduling screen, and fills WinForms and DotNetBar combo boxes from the labbase and
''' member tables. Apart from LabBaseData.GetList and the Jinryo order objects, queries here are
''' built as concatenated SQL strings and run through My_SELECT or My_EXECUTE on the shared myCon
''' connection. They target either WSREC.DBDir or a per-site database named WSREC.JinryoDir &amp;
''' Saup. Data flows from an instrorder row and its instrorderlist lines into ptschedule rows
''' (ScheduleAdd), then from a schedule into a row of the caller's ch table plus a ptlist row
''' (RelationSave). Cancellation is a soft delete that sets a _dc column to '1', and most readers
''' skip such rows. Most lookups return 0, "" or False on a missing row or a failed query, after
''' logging through ErrLog2. RelationSave reads LAST_INSERT_ID through chAutoSeek, so its insert and
''' that lookup must share myCon with no other insert between them.
''' </summary>
Module modEMRMulri

    Friend ItInfo As ittRecord

    ''' <summary>
    ''' Resets a PtProgressRecord to zeros and empty strings. ptProgressReadFromRs never assigns
    ''' inSign, upSign or dcSign, so clear the record first when those must be blank after a read.
    ''' </summary>
    Public Sub ptProgressRecordClear(ByRef ppR As PtProgressRecord)
        ppR.Auto = 0
        ppR.Ymd = ""
        ppR.chAuto = 0
        ppR.plAuto = 0
        ppR.psAuto = 0
        ppR.Saup = ""
        ppR.Weibgu = ""
        ppR.Chart = ""
        ppR.jCode = ""
        ppR.Progress = ""
        ppR.ProgressRTF = ""
        ppR.ysCode = ""
        ppR.ysMyung = ""
        ppR.Base = ""
        ppR.baseName = ""
        ppR.baseEtc = ""
        ppR.etcName = ""
        ppR.ptOPERATOR = ""
        ppR.operName = ""
        ppR.Suname = ""
        ppR.Sex = ""
        ppR.Age = ""
        ppR.bsCode = ""
        ppR.Dc = ""
        ppR.inDate = ""
        ppR.Update = ""
        ppR.dcDate = ""
        ppR.inUser = ""
        ppR.upUser = ""
        ppR.dcUser = ""
        ppR.inSign = ""
        ppR.upSign = ""
        ppR.dcSign = ""
        ppR.inCert = ""
        ppR.upCert = ""
        ppR.dcCert = ""
        ppR.Etc1 = ""
        ppR.Etc2 = ""
        ppR.Etc3 = ""
        ppR.Etc4 = ""
        ppR.Etc5 = ""
        ppR.oProgress = ""
    End Sub

    Public Sub ptProgressReadFromRs(ByVal dR As DataRow, ByRef ppR As PtProgressRecord)
        ' Returns the column value only when the row's table has that column, and Nothing
        ' otherwise, so the reader copes with partial SELECT lists. Nothing & "" becomes "", and
        ' Nothing assigned to the numeric key fields becomes 0.
        Dim ReadColumn = Function(Str As String)
                             If dR.Table.Columns.Contains(Str) Then
                                 Return dR(Str)
                             Else
                                 Return Nothing
                             End If
                         End Function

        ppR.Auto = ReadColumn("pp_auto")
        ppR.Ymd = Trim(ReadColumn("pp_ymd") & "")
        ppR.chAuto = ReadColumn("pp_chauto")
        ppR.plAuto = ReadColumn("pp_plauto")
        ppR.psAuto = ReadColumn("pp_psauto")
        ppR.Saup = Trim(ReadColumn("pp_saup") & "")
        ppR.Weibgu = Trim(ReadColumn("pp_weibgu") & "")
        ppR.Chart = Trim(ReadColumn("pp_chart") & "")
        ppR.jCode = Trim(ReadColumn("pp_jcode") & "")
        ' After trimming, CRLF pairs in the progress text become bare LF, so "a" CRLF "b" is
        ' stored as "a" LF "b". ProgressRTF keeps its line endings as read.
        ppR.Progress = Replace(Trim(ReadColumn("pp_progress") & ""), vbCrLf, vbLf)
        ppR.ProgressRTF = Trim(ReadColumn("pp_progressrtf") & "")
        ppR.ysCode = Trim(ReadColumn("pp_yscode") & "")
        ppR.ysMyung = Trim(ReadColumn("pp_ysmyung") & "")
        ppR.Base = Trim(ReadColumn("pp_base") & "")
        ppR.baseName = Trim(ReadColumn("pp_basename") & "")
        ppR.baseEtc = Trim(ReadColumn("pp_baseetc") & "")
        ppR.etcName = Trim(ReadColumn("pp_etcname") & "")
        ppR.ptOPERATOR = Trim(ReadColumn("pp_operator") & "")
        ppR.operName = Trim(ReadColumn("pp_opername") & "")
        ppR.Suname = Trim(ReadColumn("pp_suname") & "")
        ppR.Sex = Trim(ReadColumn("pp_sex") & "")
        ppR.Age = Trim(ReadColumn("pp_age") & "")
        ppR.bsCode = Trim(ReadColumn("pp_bscode") & "")
        ppR.Dc = Trim(ReadColumn("pp_dc") & "")
        ppR.inDate = Trim(ReadColumn("pp_indate") & "")
        ppR.Update = Trim(ReadColumn("pp_update") & "")
        ppR.dcDate = Trim(ReadColumn("pp_dcdate") & "")
        ppR.inUser = Trim(ReadColumn("pp_inuser") & "")
        ppR.upUser = Trim(ReadColumn("pp_upuser") & "")
        ppR.dcUser = Trim(ReadColumn("pp_dcuser") & "")
        ppR.inCert = Trim(ReadColumn("pp_incert") & "")
        ppR.upCert = Trim(ReadColumn("pp_upcert") & "")
        ppR.dcCert = Trim(ReadColumn("pp_dccert") & "")
        ppR.Etc1 = Trim(ReadColumn("pp_etc1") & "")
        ppR.Etc2 = Trim(ReadColumn("pp_etc2") & "")
        ppR.Etc3 = Trim(ReadColumn("pp_etc3") & "")
        ppR.Etc4 = Trim(ReadColumn("pp_etc4") & "")
        ppR.Etc5 = Trim(ReadColumn("pp_etc5") & "")
        ' oProgress is copied after the line-ending normalization, so it starts equal to Progress
        ' and differs only once Progress is edited.
        ppR.oProgress = ppR.Progress
    End Sub

    ''' <summary>
    ''' True when pstatus has at least one row for the chart with ps_index '0000', ps_status not '1'
    ''' and ps_dc not '1'. The ORDER BY does not affect the result, since only the row count is
    ''' used. A failed query logs the SQL and returns False, the same as no row.
    ''' </summary>
    Public Function pStatusSeek(ByVal Chart As String) As Boolean
        Dim dt As DataTable = Nothing
        Dim SQL As String = ""

        Try
            SQL = SQL & " SELECT * FROM pstatus "
            SQL = SQL & " WHERE ps_index = '0000' "
            SQL = SQL & " AND ps_chart = '" & Chart & "' "
            SQL = SQL & " AND ps_status <> '1' "
            SQL = SQL & " AND ps_dc <> '1' "
            SQL = SQL & " ORDER BY ps_sdate DESC "
            dt = My_SELECT(myCon, SQL, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(SQL)
            Return False
        End Try

        If dt.Rows.Count = 0 Then
            pStatusSeek = False
        Else
            pStatusSeek = True
        End If

        dt = Nothing
    End Function

    ''' <summary>
    ''' Returns pp_auto of the first non-deleted ptprogress row matching chart, date, chAuto and
    ''' plAuto. It returns 0 when none match or the query throws.
    ''' </summary>
    Public Function ppAutoSeek(ByVal Saup As String, ByVal Weibgu As String, ByVal Chart As String, ByVal Ymd As String,
                               ByVal chAuto As Double, ByVal plAuto As Double, ByVal psAuto As Double) As Double
        Dim dt As DataTable = Nothing
        Dim SQL As String = ""

        Try
            SQL = " SELECT pp_auto FROM ptprogress "
            SQL = SQL & " WHERE pp_chart = '" & Chart & "' "
            SQL = SQL & " AND pp_ymd = '" & Ymd & "' "
            SQL = SQL & " AND pp_chauto = " & chAuto & " "
            SQL = SQL & " AND pp_plauto = " & plAuto & " "
            SQL = SQL & " AND pp_dc <> '1' "
            dt = My_SELECT(myCon, SQL, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(SQL)
            Return 0
        End Try

        If dt.Rows.Count = 0 Then
            ppAutoSeek = 0
        Else
            ppAutoSeek = dt.Rows(0)("pp_auto")
        End If

        dt = Nothing
    End Function

    ''' <summary>
    ''' Resets a PtListRecord. Chart, Base, baseName, baseEtc, etcName, Suname, Sex, Age, bsCode and
    ''' opSign are never filled by ptListReadFromRs, so they stay at these defaults after a read.
    ''' </summary>
    Public Sub ptListRecordClear(ByRef plR As PtListRecord)
        plR.Auto = 0
        plR.Ymd = ""
        plR.chAuto = 0
        plR.psAuto = 0
        plR.Dup = 0
        plR.Dc = ""
        plR.Chk = ""
        plR.ysCode = ""
        plR.ysMyung = ""
        plR.sTime = ""
        plR.eTime = ""
        plR.pChk = ""
        plR.Progress = ""
        plR.ProgressRTF = ""
        plR.opDate = ""
        plR.opUser = ""
        plR.opSign = ""
        plR.opCert = ""
        plR.Etc1 = ""
        plR.Etc2 = ""
        plR.Etc3 = ""
        plR.Etc4 = ""
        plR.Etc5 = ""
        plR.Chart = ""
        plR.Base = ""
        plR.baseName = ""
        plR.baseEtc = ""
        plR.etcName = ""
        plR.Suname = ""
        plR.Sex = ""
        plR.Age = ""
        plR.bsCode = ""
    End Sub

    ''' <summary>
    ''' plR is cleared before the query, so on no row or a failed query the caller gets a blank
    ''' record along with False. On success the record is filled from the first matching non-deleted
    ''' ptlist row.
    ''' </summary>
    Public Function ptListReadFromAuto(ByVal plAuto As Double, ByRef plR As PtListRecord) As Boolean
        Dim dt As DataTable = Nothing
        Dim SQL As String = ""

        ptListRecordClear(plR)

        Try
            SQL = " SELECT * FROM ptlist "
            SQL = SQL & " WHERE pl_auto = " & plAuto & " "
            SQL = SQL & " AND pl_dc <> '1' "
            dt = My_SELECT(myCon, SQL, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(SQL)
            Return False
        End Try

        If dt.Rows.Count = 0 Then
            ptListReadFromAuto = False
        Else
            ptListReadFromAuto = True
            ptListReadFromRs(dt.Rows(0), plR)
        End If

        dt = Nothing
    End Function

    ''' <summary>
    ''' Reads columns by direct index, so unlike the ReadColumn-based readers, a column absent from
    ''' the row's table raises an exception. The numeric keys are assigned without a DBNull guard.
    ''' </summary>
    Public Sub ptListReadFromRs(ByVal dR As DataRow, ByRef plR As PtListRecord)
        plR.Auto = dR("pl_auto")
        plR.Ymd = Trim(dR("pl_ymd") & "")
        plR.chAuto = dR("pl_chauto")
        plR.psAuto = dR("pl_psauto")
        plR.Dup = dR("pl_dup")
        plR.Dc = Trim(dR("pl_dc") & "")
        plR.Chk = Trim(dR("pl_chk") & "")
        plR.ysCode = Trim(dR("pl_yscode") & "")
        plR.ysMyung = Trim(dR("pl_myung") & "")
        plR.sTime = Trim(dR("pl_stime") & "")
        ' pl_stime is stored as 12 characters: an 8-digit date followed by HHmm, the form
        ' RelationSave writes. Only positions 9 to 12 are kept, so a date plus "0930" yields
        ' "0930". Any other length leaves "", and pl_etime below follows the same rule.
        If Len(plR.sTime) = 12 Then
            plR.sTime = Mid(plR.sTime, 9, 4)
        Else
            plR.sTime = ""
        End If
        plR.eTime = Trim(dR("pl_etime") & "")
        If Len(plR.eTime) = 12 Then
            plR.eTime = Mid(plR.eTime, 9, 4)
        Else
            plR.eTime = ""
        End If
        plR.pChk = Trim(dR("pl_pchk") & "")
        plR.Progress = Trim(dR("pl_progress") & "")
        plR.ProgressRTF = Trim(dR("pl_progressrtf") & "")
        plR.opDate = Trim(dR("pl_opdate") & "")
        plR.opUser = Trim(dR("pl_opuser") & "")
        plR.opCert = Trim(dR("pl_opcert") & "")
        plR.Etc1 = Trim(dR("pl_etc1") & "")
        plR.Etc2 = Trim(dR("pl_etc2") & "")
        plR.Etc3 = Trim(dR("pl_etc3") & "")
        plR.Etc4 = Trim(dR("pl_etc4") & "")
        plR.Etc5 = Trim(dR("pl_etc5") & "")
    End Sub

    ''' <summary>
    ''' psR is replaced by a fresh PtScheduleRecord(True) before the query, so a miss returns False
    ''' with a reset record. The ps_dc filter makes an already cancelled schedule read as not found,
    ''' which ptScheduleDelete relies on. There is no Try here, so a query exception reaches the
    ''' caller.
    ''' </summary>
    Public Function ptScheduleReadFromAuto(ByVal psAuto As Double, ByRef psR As PtScheduleRecord) As Boolean
        psR = New PtScheduleRecord(True)
        Dim SQL As String = String.Format(" " & vbCrLf & "SELECT * FROM ptschedule " & vbCrLf & "WHERE ps_auto = {0} " & vbCrLf & "AND ps_dc <> '1' ", psAuto)
        Dim dt As DataTable = My_SELECT(myCon, SQL, WSREC.DBDir)
        Dim exists As Boolean = dt.Rows.Count > 0
        If exists Then
            ptScheduleReadFromRs(dt.Rows(0), psR)
        End If
        dt.Dispose()
        Return exists
    End Function

    ''' <summary>
    ''' Copies one ptschedule row into psR. Numeric columns are assigned directly, and Ilto is taken
    ''' without trimming.
    ''' </summary>
    Public Sub ptScheduleReadFromRs(ByVal dR As DataRow, ByRef psR As PtScheduleRecord)
        psR.Auto = dR("ps_auto")
        psR.ioAuto = dR("ps_ioauto")
        psR.iolAuto = dR("ps_iolauto")
        psR.Saup = Trim(dR("ps_saup") & "")
        psR.Weibgu = Trim(dR("ps_weibgu") & "")
        psR.Chart = Trim(dR("ps_chart") & "")
        psR.Yuhyung = Trim(dR("ps_yuhyung") & "")
        psR.Jinchal = Trim(dR("ps_jinchal") & "")
        psR.Ymd = Trim(dR("ps_ymd") & "")
        psR.Center = Trim(dR("ps_center") & "")
        psR.CenterName = Trim(dR("ps_centername") & "")
        psR.bCode = Trim(dR("ps_bcode") & "")
        psR.Dup = dR("ps_dup")
        psR.Base = Trim(dR("ps_base") & "")
        psR.baseName = Trim(dR("ps_basename") & "")
        psR.baseEtc = Trim(dR("ps_baseetc") & "")
        psR.etcName = Trim(dR("ps_etcname") & "")
        psR.ptOPERATOR = Trim(dR("ps_operator") & "")
        psR.operName = Trim(dR("ps_opername") & "")
        psR.sTime = Trim(dR("ps_stime") & "")
        psR.eTime = Trim(dR("ps_etime") & "")
        psR.Added = Trim(dR("ps_added") & "")
        psR.Chk = Trim(dR("ps_chk") & "")
        psR.Suname = Trim(dR("ps_suname") & "")
        psR.Sex = Trim(dR("ps_sex") & "")
        psR.Age = Trim(dR("ps_age") & "")
        ' bsCode is not read from the row; it is recomputed by CodeUtility.GetBsCode from the
        ' chart and the schedule date, so it reflects the lookup at read time rather than the
        ' value stored at insert.
        psR.bsCode = CodeUtility.GetBsCode(psR.Chart, psR.Ymd, "")
        psR.jyAuto = dR("ps_jyauto")
        psR.ysCode = Trim(dR("ps_yscode") & "")
        psR.ysMyung = Trim(dR("ps_ysmyung") & "")
        psR.Ilto = dR("ps_ilto") & ""
        psR.Chamgo = Trim(dR("ps_chamgo") & "")
        psR.Dc = Trim(dR("ps_dc") & "")
        psR.inDate = Trim(dR("ps_indate") & "")
        psR.Update = Trim(dR("ps_update") & "")
        psR.adDate = Trim(dR("ps_addate") & "")
        psR.dcDate = Trim(dR("ps_dcdate") & "")
        psR.inUser = Trim(dR("ps_inuser") & "")
        psR.upUser = Trim(dR("ps_upuser") & "")
        psR.adUser = Trim(dR("ps_aduser") & "")
        psR.dcUser = Trim(dR("ps_dcuser") & "")
        psR.inCert = Trim(dR("ps_incert") & "")
        psR.upCert = Trim(dR("ps_upcert") & "")
        psR.adCert = Trim(dR("ps_adcert") & "")
        psR.dcCert = Trim(dR("ps_dccert") & "")
        psR.Etc1 = Trim(dR("ps_etc1") & "")
        psR.Etc2 = Trim(dR("ps_etc2") & "")
        psR.Etc3 = Trim(dR("ps_etc3") & "")
        psR.Etc4 = Trim(dR("ps_etc4") & "")
        psR.Etc5 = Trim(dR("ps_etc5") & "")
    End Sub

    ''' <summary>
    ''' Returns the trimmed lb_myung of the first labbase row for the index and code. It returns ""
    ''' when nothing matches or the query throws.
    ''' </summary>
    Public Function baseNameSeek(ByVal Inx As String, ByVal Code As String) As String
        Dim SQL As String = ""
        Dim dt As DataTable = Nothing

        Try
            SQL = " SELECT lb_myung FROM labbase "
            SQL = SQL & " WHERE lb_index = '" & Inx & "' "
            SQL = SQL & " AND lb_code = '" & Code & "' "
            dt = My_SELECT(myCon, SQL, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(SQL)
            Return ""
        End Try

        If dt.Rows.Count = 0 Then
            baseNameSeek = ""
        Else
            baseNameSeek = Trim(dt.Rows(0)("lb_myung") & "")
        End If

        dt = Nothing
    End Function

    ''' <summary>
    ''' Fills a late-bound combo with labbase rows of lbIndex whose lb_enable is not '1', ordered by
    ''' code; because the combo is an Object, Items and the csCombo calls resolve at run time. Each
    ''' item's text is the code padded to 10 characters by LSet, then a space and the name, and the
    ''' item's value is the code. For example, code "A1" with name "X" gives "A1", eight spaces, a
    ''' space and "X".
    ''' </summary>
    Public Sub baseComboSet(ByVal cmbObj As Object, ByVal lbIndex As String, Optional ByVal subCode As String = "",
                            Optional ByVal allAdd As Boolean = False, Optional ByVal notSchedule As Boolean = False,
                            Optional ByVal exCode As String = "")
        Dim SQL As String = ""
        Dim lbCode As String
        Dim lbMyung As String

        cmbObj.Items.Clear()

        ' The optional all-items entry shows "0000" in its text but carries "" as its value, so
        ' selecting it yields an empty code.
        If allAdd Then
            lbCode = "0000"
            csCombo.ItemsAdd(cmbObj, LSet(lbCode, 10) & " 전체", "")
        End If

        SQL = " SELECT lb_code, lb_myung FROM labbase "
        SQL = SQL & " WHERE lb_index = '" & lbIndex & "' "
        ' subCode, notSchedule and exCode each add a filter only when supplied. subCode must match
        ' lb_subcode, notSchedule drops rows whose lb_etc1 is '1', and exCode removes that single
        ' code from the list.
        If Trim(subCode) <> "" Then
            SQL = SQL & " AND lb_subcode = '" & subCode & "' "
        End If
        SQL = SQL & " AND lb_enable <> '1'"
        If notSchedule Then
            SQL = SQL & " AND lb_etc1 <> '1' "
        End If
        If Trim(exCode) <> "" Then
            SQL = SQL & " AND lb_code <>  '" & exCode & "' "
        End If
        SQL = SQL & " ORDER BY lb_code ASC "

        Dim dt As DataTable = My_SELECT(myCon, SQL, WSREC.DBDir)
        ' With no rows the combo keeps only the optional all entry.
        If dt.Rows.Count = 0 Then
            dt.Dispose()
            Exit Sub
        End If

        For Each iRow As DataRow In dt.Rows
            lbCode = Trim(iRow("lb_code") & "")
            lbMyung = Trim(iRow("lb_myung") & "")
            csCombo.ItemsAdd(cmbObj, LSet(lbCode, 10) & " " & lbMyung, lbCode)
        Next

        dt.Dispose()
    End Sub

    ''' <summary>
    ''' Rebuilds an operator combo from member rows with user_bu '04' and user_jungji on or after
    ''' Ymd, sorted by name. The comparison is between strings, so Ymd must use the same fixed-width
    ''' form as the column.
    ''' </summary>
    Public Sub OperatorComboSet(ByVal cmbObj As Object, ByVal Ymd As String, Optional ByVal allAdd As Boolean = False,
                                Optional ByVal ptCenter As String = "00")
        Dim SQL As String = ""
        ' The current selection's value is read before Items.Clear, so it can be reapplied after
        ' the rebuild when that operator is still listed.
        Dim exValue As String = csCombo.SelectedValue(cmbObj, 0)

        cmbObj.Items.Clear()

        If allAdd Then
            csCombo.ItemsAdd(cmbObj, "전체")
        End If

        SQL = String.Format("SELECT user_id, user_name FROM member " & vbCrLf &
                            "                WHERE user_bu = '04' " & vbCrLf &
                            "                AND user_jungji >= '{0}' " & vbCrLf &
                            "                ORDER BY user_name ", Ymd)
        Dim dt As DataTable = My_SELECT(myCon, SQL, WSREC.DBDir)
        ' Returning here skips the restore at the end, so the earlier selection is not reapplied
        ' when the query finds no operator.
        If dt.Rows.Count = 0 Then
            dt.Dispose()
            Exit Sub
        End If

        For Each iRow As DataRow In dt.Rows
            Dim opName As String = Trim(iRow("user_name") & "")
            Dim opId As String = Trim(iRow("user_id") & "")
            ' ptCenter "00" accepts everyone. Otherwise an operator is kept only when lb_etc2 of
            ' its labbase index '3' row equals ptCenter, ignoring case; this costs one
            ' baseValueSeek query per operator. An empty ptCenter is not treated like "00": it
            ' keeps only operators whose lookup returns "", including those with no labbase row.
            If Trim(ptCenter) = "00" OrElse UCase(baseValueSeek("3", opId, "lb_etc2")) = UCase(ptCenter) Then
                csCombo.ItemsAdd(cmbObj, LSet(opName, 20) & " " & opId, opId)
            End If
        Next

        dt.Dispose()

        If Trim(exValue) <> "" Then
            csCombo.SelectedValue(cmbObj, 0) = exValue
        End If
    End Sub

    ''' <summary>
    ''' Runs the same labbase filters as baseComboSet, but on a typed ComboBoxEx. Items are plain
    ''' strings "code | name" with no separate value, so the code can only be taken from the text
    ''' before " | ". The all entry here is the bare text "전체".
    ''' </summary>
    Friend Sub mybaseComboSet(ByVal cmbObj As ComboBoxEx, ByVal lbIndex As String, Optional ByVal subCode As String = "",
                              Optional ByVal allAdd As Boolean = False, Optional ByVal notSchedule As Boolean = False,
                              Optional ByVal exCode As String = "")
        Dim SQL As String = ""
        Dim dt As DataTable = Nothing

        With cmbObj
            .Items.Clear()
            If allAdd Then
                .Items.Add("전체")
            End If
        End With

        SQL = " SELECT * FROM labbase "
        SQL = SQL & " WHERE lb_index = '" & lbIndex & "' "
        If Trim(subCode) <> "" Then
            SQL = SQL & " AND lb_subcode = '" & subCode & "' "
        End If
        SQL = SQL & " AND lb_enable <> '1'"
        If notSchedule Then
            SQL = SQL & " AND lb_etc1 <> '1' "
        End If
        If Trim(exCode) <> "" Then
            SQL = SQL & " AND lb_code <>  '" & exCode & "' "
        End If
        SQL = SQL & " ORDER BY lb_code ASC "

        dt = My_SELECT(myCon, SQL, WSREC.DBDir)
        If dt.Rows.Count = 0 Then
            dt = Nothing
            Exit Sub
        End If

        For Each iRow As DataRow In dt.Rows
            cmbObj.Items.Add(Trim(iRow("lb_code") & "") & " | " & Trim(iRow("lb_myung") & ""))
        Next

        dt = Nothing
    End Sub

    ''' <summary>
    ''' Rebuilds a combo from labbase index '0' rows that are enabled and not flagged with lb_etc1
    ''' '1', ordered by code. LabBaseData.GetList receives the column list and an extra condition
    ''' string that begins with AND.
    ''' </summary>
    Friend Sub MuliBunryuComboSet(ByVal cmb As ComboBoxEx)
        Dim exValue As String = csCombo.SelectedValue(cmb, 0)

        cmb.Items.Clear()
        ' Selection and text are cleared explicitly after Items.Clear, so no stale text remains if
        ' nothing is selected later. exValue was captured before this point, so the old choice can
        ' still be restored.
        DirectCast(cmb, System.Windows.Forms.ComboBox).SelectedIndex = -1
        cmb.Text = Nothing

        csCombo.ItemsAdd(cmb, "전체", "")

        Dim list As List(Of LabBaseModel) = LabBaseData.GetList("lb_code, lb_myung", vbCrLf &
                                                                "            AND lb_index = '0'" & vbCrLf &
                                                                "            AND lb_enable <> '1'" & vbCrLf &
                                                                "            AND lb_etc1 <> '1'  " & vbCrLf &
                                                                "            ORDER BY lb_code")
        ' An empty list exits with only the all entry present and nothing selected.
        If list.Count = 0 Then Exit Sub

        ' Each item's text is "code name" and its value is the code.
        list.ForEach(Sub(x) csCombo.ItemsAdd(cmb, String.Format("{0} {1}", x.code, x.myung), x.code))

        ' A previous value is reapplied and ends the routine. Otherwise index 0 is selected, which
        ' is the all entry whose value is "".
        If exValue <> "" Then
            csCombo.SelectedValue(cmb, 0) = exValue
            Exit Sub
        End If

        DirectCast(cmb, System.Windows.Forms.ComboBox).SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Operator combo for a ComboBoxEx, with "name / id" text items and no separate value. Unlike
    ''' OperatorComboSet, the query has no ORDER BY, and both "" and "00" turn off the center
    ''' filter.
    ''' </summary>
    Friend Sub OpComboSet(ByVal cmbObj As ComboBoxEx, ByVal Ymd As String, Optional ByVal allAdd As Boolean = False,
                          Optional ByVal ptCenter As String = "00")
        Dim dt As DataTable = Nothing
        Dim SQL As String = ""
        Dim opName As String
        Dim opId As String
        Dim exText As String

        With cmbObj
            ' The old text is put back right after clearing and before items are added, so a typed
            ' or earlier entry survives the rebuild.
            exText = .Text
            .Items.Clear()
            opName = "전체"
            If allAdd Then
                .Items.Add(opName)
            End If
            If Trim(exText) <> "" Then
                .Text = exText
            End If
        End With

        SQL = " SELECT user_id, user_name FROM member "
        SQL = SQL & " WHERE user_bu = '04' "
        SQL = SQL & " AND user_jungji >= '" & Ymd & "' "
        dt = My_SELECT(myCon, SQL, WSREC.DBDir)
        If dt.Rows.Count = 0 Then
            dt = Nothing
            Exit Sub
        End If

        For Each iRow As DataRow In dt.Rows
            opName = Trim(iRow("user_name") & "")
            opId = Trim(iRow("user_id") & "")
            If Trim(ptCenter) = "" OrElse Trim(ptCenter) = "00" OrElse UCase(baseValueSeek("3", opId, "lb_etc2")) = UCase(ptCenter) Then
                cmbObj.Items.Add(opName & " / " & opId)
            End If
        Next

        ' When nothing is shown yet and the signed-in user in mUsrR has Bu '04', that user becomes
        ' the default, in the same "name / id" form as the items.
        If Trim(cmbObj.Text) = "" AndAlso Trim(mUsrR.Bu) = "04" Then
            cmbObj.Text = mUsrR.Name & " / " & mUsrR.ID
        End If

        dt = Nothing
    End Sub

    ''' <summary>
    ''' Generic single-column lookup: FieldName is spliced into the SELECT list, and the first
    ''' column of the first matching row is returned trimmed. OperatorComboSet and OpComboSet use it
    ''' with index '3' and lb_etc2, and ScheduleAdd uses it with index '0' and lb_etc1. No match or
    ''' an exception gives "", and in the exception case the message is logged rather than the SQL.
    ''' </summary>
    Public Function baseValueSeek(ByVal Inx As String, ByVal Code As String, ByVal FieldName As String) As String
        Dim SQL As String = ""
        Dim dt As DataTable = Nothing

        Try
            SQL = " SELECT " & FieldName & " FROM labbase "
            SQL = SQL & " WHERE lb_index = '" & Inx & "' "
            SQL = SQL & " AND lb_code = '" & Code & "' "
            dt = My_SELECT(myCon, SQL, WSREC.DBDir)
            If dt.Rows.Count = 0 Then
                baseValueSeek = ""
            Else
                baseValueSeek = Trim(dt.Rows(0)(0) & "")
            End If
        Catch ex As Exception
            ErrLog2(ex.Message)
            Return ""
        End Try

        dt = Nothing
    End Function

    ''' <summary>
    ''' Wraps a schedule in a Jinryo.OrderSave for the Mulri order location. It passes the current
    ''' user, the schedule's own site, date, chart, Weibgu, Yuhyung, Jinchal and ysCode, plus
    ''' EMRSignAuto. The save itself happens when the caller calls Save.
    ''' </summary>
    Public Function GetMuliOrderSave(ByVal psR As PtScheduleRecord) As Jinryo.OrderSave
        Return New Jinryo.OrderSave(Jinryo.OrderLocation.Mulri, psR, mUsrR, psR.Saup, psR.Ymd, psR.Chart, psR.Weibgu, psR.Yuhyung, psR.Jinchal, psR.ysCode, EMRSignAuto)
    End Function

    ''' <summary>
    ''' Creates one ptschedule row per ptcodelist code registered for the order line's Base and
    ''' baseEtc pair, all on scYmd starting at scsTime. When the pair has no codes it shows a
    ''' message and writes nothing. When InsertedCheck reports the line's daily count used up, it
    ''' stops, leaving rows already written in this call in place.
    ''' </summary>
    Public Sub ScheduleAdd(ByVal ioR As InstrOrderRecord, ByVal iolR As InstrOrderListRecord, ByVal scYmd As String,
                           ByVal scsTime As String, ByVal sceTime As String, Optional ByVal nOperator As String = "",
                           Optional ByVal nOperName As String = "", Optional ByVal ptCenter As String = "",
                           Optional ByVal ptCenterName As String = "")
        Dim dt As DataTable = Nothing
        Dim SQL As String = ""
        Dim Dup As Long
        Dim insertSQL As String = ""
        ' Read once per call from labbase index '0' for the line's Base. When lb_etc1 is "1", each
        ' schedule goes to the order-save path and no ptschedule row is written for it.
        Dim orderSave As String = baseValueSeek("0", iolR.Base, "lb_etc1")
        Dim scheduleSave As Boolean
        Dim Term As Long

        Try
            SQL = " SELECT * FROM ptcodelist "
            SQL = SQL & " WHERE pcl_base = '" & iolR.Base & "' "
            SQL = SQL & " AND pcl_baseetc = '" & iolR.baseEtc & "' "
            dt = My_SELECT(myCon, SQL, WSREC.DBDir)
            If dt.Rows.Count = 0 Then
                dt = Nothing
                Msg("등록된 코드가 없습니다.!!", MessageBoxButtons.OK, 1, "")
                Exit Sub
            End If

            ' Dup numbers only the rows actually written to ptschedule, starting at 1 within this
            ' call.
            Dup = 0

            For Each iRow As DataRow In dt.Rows
                ' A new record per code, so no field carries over from the previous code.
                Dim psR As New PtScheduleRecord(True)

                ' pcl_term is a length in minutes; when it is positive it replaces the caller's
                ' end time.
                Term = iRow("pcl_term")

                psR.Auto = 0
                psR.ioAuto = ioR.Auto
                psR.iolAuto = iolR.Auto
                psR.Saup = ioR.Saup
                psR.Weibgu = ioR.Weibgu
                psR.Chart = ioR.Chart
                psR.Yuhyung = ioR.Yuhyung
                psR.Jinchal = ioR.Jinchal
                psR.Ymd = scYmd
                psR.Center = ptCenter
                psR.CenterName = ptCenterName
                psR.bCode = ioR.bCode
                psR.baseEtc = iolR.baseEtc
                psR.Dup = 0
                psR.etcName = iolR.etcName
                psR.Base = iolR.Base
                psR.baseName = iolR.baseName
                psR.ptOPERATOR = nOperator
                psR.operName = nOperName
                psR.ysCode = Trim(iRow("pcl_code") & "")
                psR.ysMyung = Trim(iRow("pcl_name") & "")
                psR.sTime = scsTime
                ' Val turns the HHmm text into a number and the "00:00" mask inserts a colon, so
                ' "0930" becomes 930 and then "09:30". Adding a term of 20 gives 09:50, formatted
                ' back as "0950". The sum wraps past midnight, so "2350" plus 20 gives "0010".
                If Term > 0 Then
                    psR.eTime = Format(DateAdd("n", Term, Format(Val(psR.sTime), "00:00")), "HHmm")
                Else
                    psR.eTime = sceTime
                End If
                ' Chk starts at 0. ptScheduleDelete refuses to cancel rows whose ps_chk is "1" or
                ' "2".
                psR.Chk = 0
                psR.Suname = ioR.Suname
                psR.Sex = ioR.Sex
                psR.Age = ioR.Age
                psR.bsCode = CodeUtility.GetBsCode(psR.Chart, scYmd, "")
                psR.jyAuto = 0
                ' Each generated row counts as a single occurrence, Ilto 1.
                psR.Ilto = 1

                ' Checked for each code before saving. Once the line already has Ilto distinct
                ' start times on scYmd, the whole call ends, including codes not yet processed.
                If InsertedCheck(iolR, psR.Ymd, psR.sTime, psR.eTime) Then
                    Exit Sub
                End If

                scheduleSave = False
                ' On the order-save path the schedule is saved through Jinryo.OrderSave.Save with
                ' the lb_etc1 value, and Dup does not advance.
                If Trim(orderSave) = "1" Then
                    GetMuliOrderSave(psR).Save(orderSave)
                Else
                    scheduleSave = True
                End If

                If scheduleSave Then
                    Dup += 1
                    psR.Dup = Dup
                    Try
                        ' ps_auto is sent as NULL, leaving the key to the database. ps_dc is
                        ' written as '0', ps_indate gets the server time as yyyyMMddHHmmss, and
                        ' ps_inuser the signed-in user; the other audit columns start blank or
                        ' NULL. Names go through SqlStr.
                        insertSQL = " REPLACE INTO ptschedule "
                        insertSQL = insertSQL & " ( ps_auto, ps_ioauto, ps_iolauto, ps_saup, ps_weibgu, ps_chart, ps_yuhyung, ps_jinchal, ps_ymd, ps_center, ps_centername, ps_bcode, ps_baseetc, ps_dup, "
                        insertSQL = insertSQL & " ps_etcname, ps_base, ps_basename, ps_operator, ps_opername, ps_stime, ps_etime, ps_added, ps_chk, ps_suname, ps_sex, ps_age, ps_bscode, ps_jyauto, "
                        insertSQL = insertSQL & " ps_yscode, ps_ysmyung, ps_ilto, ps_chamgo, ps_dc, ps_indate, ps_update, ps_addate, ps_dcdate, ps_inuser, ps_upuser, ps_aduser, ps_dcuser, ps_insign, "
                        insertSQL = insertSQL & " ps_upsign, ps_adsign, ps_dcsign, ps_incert, ps_upcert, ps_adcert, ps_dccert, ps_etc1, ps_etc2, ps_etc3, ps_etc4, ps_etc5 ) "
                        insertSQL = insertSQL & " VALUES ( "
                        insertSQL = insertSQL & " NULL, " & psR.ioAuto & ", " & psR.iolAuto & ", '" & psR.Saup & "', '" & psR.Weibgu & "', '" & psR.Chart & "', '" & psR.Yuhyung & "', '" & psR.Jinchal & "', '" & psR.Ymd & "', "
                        insertSQL = insertSQL & " '" & psR.Center & "', '" & SqlStr(psR.CenterName) & "', '" & psR.bCode & "', '" & psR.baseEtc & "', " & psR.Dup & ", '" & SqlStr(psR.etcName) & "', '" & psR.Base & "', '" & SqlStr(psR.baseName) & "', "
                        insertSQL = insertSQL & " '" & psR.ptOPERATOR & "', '" & SqlStr(psR.operName) & "', '" & psR.sTime & "', '" & psR.eTime & "', '" & psR.Added & "', '" & psR.Chk & "', '" & SqlStr(psR.Suname) & "', '" & psR.Sex & "', "
                        insertSQL = insertSQL & " '" & psR.Age & "', '" & psR.bsCode & "', " & psR.jyAuto & ", '" & psR.ysCode & "', '" & SqlStr(psR.ysMyung) & "', " & psR.Ilto & ", '" & SqlStr(psR.Chamgo) & "', '0', "
                        insertSQL = insertSQL & " DATE_FORMAT(now(),'%Y%m%d%H%i%s'), '', '', '', '" & mUsrR.ID & "', '', '', '', NULL, NULL, NULL, '" & psR.inCert & "', '', '', '', '', '', '', '', '', '' ) "
                        My_EXECUTE(myCon, insertSQL, WSREC.DBDir)
                    Catch ex As Exception
                        ErrLog2(insertSQL)
                        Exit Sub
                    End Try
                End If
            Next
        Catch ex As Exception
            ErrLog2(ex.Message)
            Exit Sub
        End Try

        dt = Nothing
    End Sub

    ''' <summary>
    ''' Returns True, after showing a message, when the order line already has as many schedule
    ''' start times on scYmd as its Ilto allows. A start time is counted only when it differs from
    ''' the row just before it, and the query has no ORDER BY. For example, with Ilto 2, rows 0900,
    ''' 0900, 1400 count 2 and block, and rows 0900, 1400, 0900 count 3. A query error returns
    ''' False.
    ''' </summary>
    Private Function InsertedCheck(ByVal iolR As InstrOrderListRecord, ByVal scYmd As String, ByVal scsTime As String,
                                   ByVal sceTime As String) As Boolean
        Dim dt As DataTable = Nothing
        Dim SQL As String = ""
        Dim Inserted As Boolean
        Dim sTime As String
        Dim eTime As String
        Dim exsTime As String = ""
        Inserted = False
        Dim remainCount As Double

        Try
            SQL = " SELECT * FROM ptschedule "
            SQL = SQL & " WHERE ps_ioauto = " & iolR.ioAuto & " "
            SQL = SQL & " AND ps_iolauto = " & iolR.Auto & " "
            SQL = SQL & " AND ps_ymd = '" & scYmd & "' "
            SQL = SQL & " AND ps_dc <> '1' "
            dt = My_SELECT(myCon, SQL, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(SQL)
            Return False
        End Try

        ' No existing row for the line on that date means nothing blocks the insert.
        If dt.Rows.Count = 0 Then
            dt = Nothing
            InsertedCheck = False
        Else
            ' The count starts at the line's Ilto and drops by one per new start time.
            remainCount = iolR.Ilto
            For Each iRow As DataRow In dt.Rows
                sTime = Trim(iRow("ps_stime") & "")
                eTime = Trim(iRow("ps_etime") & "")
                If Trim(exsTime) <> Trim(sTime) Then
                    remainCount -= 1
                    exsTime = sTime
                End If
            Next
            dt = Nothing

            ' A remainder below 1 means the quota is full. The message shows the item, the date
            ' through the "0000년 00월 00일" digit mask, and the Ilto count.
            If remainCount < 1 Then
                Msg(iolR.etcName & "은 " & Format(Val(scYmd), "0000년 00월 00일") & "에 " & iolR.Ilto & "회 입력되어있습니다.!!" & vbCrLf & "더이상 추가할 수 없습니다.!!", MessageBoxButtons.OK, 1, "")
                Inserted = True
            End If

            InsertedCheck = Inserted
        End If
    End Function

    ''' <summary>
    ''' Opens FrmPtScheduleExchange for the schedule. If ptScheduleLoad returns False, the dialog is
    ''' never shown and the result is False. Otherwise the result is the form's exChanged flag after
    ''' the modal dialog closes. The form is disposed on both paths.
    ''' </summary>
    Public Function ptScheduleExchange(ByVal psAuto As Double, Optional ByRef inMessage As String = "") As Boolean
        Dim frm As New FrmPtScheduleExchange

        If Not frm.ptScheduleLoad(psAuto, inMessage) Then
            ptScheduleExchange = False
        Else
            frm.ShowDialog()
            ptScheduleExchange = frm.exChanged
        End If
        frm.Dispose()
    End Function

    ''' <summary>
    ''' Fills the date fields of psR from the first it row for the chart whose it_ibymd is on or
    ''' before psR.Ymd and whose it_teymd is blank or on or after it. With no such row, psR and
    ''' Gongsang are left unchanged.
    ''' </summary>
    Friend Sub GetItInfo(ByRef psR As PtScheduleRecord, Optional ByRef Gongsang As String = "")
        Dim SQL As String = " SELECT it_fymd, it_ibymd, it_teymd, it_gongsang FROM it "
        SQL = SQL & " WHERE it_chart = '" & psR.Chart & "' "
        SQL = SQL & " AND it_ibymd <= '" & psR.Ymd & "' "
        SQL = SQL & " AND ( it_teymd = '' OR ( it_teymd <> '' AND it_teymd >= '" & psR.Ymd & "' )) "
        Dim dt As DataTable = My_SELECT(myCon, SQL, WSREC.DBDir)
        If dt.Rows.Count = 0 Then
            dt.Dispose()
            Exit Sub
        End If

        psR.FIbymd = Trim(dt.Rows(0)("it_fymd") & "")
        psR.Ibymd = Trim(dt.Rows(0)("it_ibymd") & "")
        psR.Teymd = Trim(dt.Rows(0)("it_teymd") & "")
        ' Yuhyung is derived only when the schedule has none. ibwonYuhyungSeek then returns the
        ' ich row in effect on the schedule date with the latest start, or "" if there is none.
        If psR.Yuhyung = "" Then
            psR.Yuhyung = ibwonYuhyungSeek(psR.Chart, psR.Ibymd, psR.Ymd, psR.Yuhyung)
        End If
        Gongsang = Trim(dt.Rows(0)("it_gongsang") & "")

        dt.Dispose()
    End Sub


#Region "jyDupSeek 2022.09.01"
    ''' <summary>
    ''' Returns the next jy_dup for the saup, weibgu, chart, yuhyung, jinchal and ymd key in the jy
    ''' table of the site database WSREC.JinryoDir &amp; Saup. The result is MAX plus 1, so existing
    ''' dups 1 and 2 give 3. IFNULL turns an empty match into 0 and thus 1, and a query error also
    ''' returns the preset 1.
    ''' </summary>
    Public Function jyDupSeek(ByVal Jr As jrRecord, ByVal jyTbl As String) As Long
        Dim dtTemp As DataTable = Nothing
        Dim SQL As String = ""
        jyDupSeek = 1

        Try
            SQL = " SELECT IFNULL(MAX(jy_dup), 0) AS dup FROM " & jyTbl & " "
            SQL = SQL & " WHERE jy_saup = '" & Jr.Saup & "' "
            SQL = SQL & " AND jy_weibgu = '" & Jr.Weibgu & "' "
            SQL = SQL & " AND jy_chart = '" & Jr.Chart & "' "
            SQL = SQL & " AND jy_yuhyung = '" & Jr.Yuhyung & "' "
            SQL = SQL & " AND jy_jinchal = '" & Jr.Jinchal & "' "
            SQL = SQL & " AND jy_ymd = '" & Jr.Ymd & "' "
            SQL = SQL & " AND jy_dc <> '1' "
            dtTemp = My_SELECT(myCon, SQL, WSREC.JinryoDir & Jr.Saup)
        Catch
            ErrLog2(SQL)
            Exit Function
        End Try

        If dtTemp.Rows.Count = 0 Then
            jyDupSeek = 1
            Exit Function
        End If

        ' The alias is "dup" but the column is read as "Dup". DataRow name lookup falls back to a
        ' case-insensitive match, so this resolves, as do "chAuto", "ioAuto", "Cnt", "Count",
        ' "MaxDup" and "jCode" below.
        If String.IsNullOrEmpty(dtTemp.Rows(0)("Dup")) Then
            jyDupSeek = 1
        Else
            jyDupSeek = dtTemp.Rows(0)("Dup") + 1
        End If

        dtTemp = Nothing
    End Function
#End Region


    ''' <summary>
    ''' Records one performed schedule. It builds a chRecord from the jr and jy pair and the
    ''' schedule, writes it into the ch table named by chTbl, fetches the new key with chAutoSeek,
    ''' then writes a ptlist row linking that key to psR.Auto. Returns False if either write throws;
    ''' if the second one fails, the ch row is already written without its ptlist row.
    ''' </summary>
    Public Function RelationSave(ByVal wJr As jrRecord, ByVal wJy As jyRecord, ByVal chTbl As String,
                                 ByVal psR As PtScheduleRecord, Optional ByVal notSchedule As String = "") As Boolean
        Dim SQL As String = ""
        Dim tmpDate As String = ""

        Dim chR As chRecord

        chR.Auto = 0
        chR.gdAuto = 0
        chR.jrAuto = wJr.Auto
        chR.jyAuto = wJy.Auto
        chR.Saup = Trim(wJr.Saup)
        chR.Weibgu = Trim(wJr.Weibgu)
        chR.Chart = Trim(wJr.Chart)
        chR.Yuhyung = Trim(wJr.Yuhyung)
        chR.Jinchal = Trim(wJr.Jinchal)
        chR.Ymd = Trim(wJr.Ymd)
        chR.Gubun = "04"
        chR.SebuGubun = Trim(wJy.jCode)
        chR.JupYmd = ""
        chR.Dup1 = wJy.Dup
        chR.Dup = 1
        chR.ysCode = Trim(wJy.ysCode)
        chR.Myung = Trim(wJy.Myung)
        chR.Ilto = wJy.Ilto
        chR.Haesu = wJy.Haesu
        chR.Chongto = wJy.Chongto
        chR.Gumymd = ""
        chR.subCode = ""
        chR.subMyung = ""
        chR.sutakChk = "0"
        chR.Jungsang = ""
        ' ch_values holds both times as "HH:mm" run together, so sTime "0930" and eTime "0950"
        ' give "09:3009:50".
        chR.Values = Format(Val(psR.sTime), "00:00") & Format(Val(psR.eTime), "00:00")
        chR.mCodeGubun = "J"
        chR.SaveChk = ""
        chR.Yongbup = ""
        chR.Chamgo = ""
        chR.Username = mUsrR.ID
        chR.DC = 0
        chR.orderDay = wJy.orderDay
        chR.orderChongto = wJy.orderChongto
        chR.oIlto = wJy.pIlto
        chR.oHaesu = wJy.pHaesu
        chR.oChongto = wJy.pChongto
        chR.oYongbup = wJy.pYongbup
        chR.oSutak = 0
        ' When notSchedule is "1", Haesu ends as Ilto with ch_chk '0'; otherwise it ends as 0 with
        ' ch_chk '1'. Either way the wJy.Haesu assigned above is replaced.
        chR.Haesu = chR.Ilto
        chR.Chk = "1"
        If Trim(notSchedule) = "1" Then
            chR.Chk = "0"
        Else
            chR.Haesu = 0
        End If
        chR.JupYmd = Trim(wJr.Ymd)


        chR.Etc3 = "1"
        chR.orderNumber = Trim(wJy.orderNumber) '2024.04.01
        chR.durNumber = Trim(wJy.durNumber) '2024.08.20
        chR.psyMedi = Trim(wJy.jyEtc1) ''2024.08.23

        ' An empty jCode on the jy record falls back to the first detail code for the ch gubun
        ' "04", found by sebuGubunSeek.
        If Trim(chR.SebuGubun) = "" Then
            chR.SebuGubun = sebuGubunSeek(chR.Gubun)
        End If

        Try
            Dim nln As String = Environment.NewLine
            ' The column list and the VALUES follow the same order. ch_chamgo receives tmpDate,
            ' ch_indate the server time and ch_etc3 '1'. ch_joje, the last column, is 1 exactly
            ' when notSchedule is "1".
            SQL = " REPLACE INTO " & chTbl & "("
            SQL = SQL & nln & " ch_auto, ch_gdauto, ch_jrauto, ch_jyauto, ch_saup, ch_weibgu, "
            SQL = SQL & nln & " ch_chart, ch_yuhyung, ch_jinchal, ch_ymd, ch_gubun, ch_sebugubun, "
            SQL = SQL & nln & " ch_jupymd, ch_dup1, ch_dup, ch_yscode, ch_chk, ch_myung, "
            SQL = SQL & nln & " ch_ilto, ch_chongto, ch_haesu, ch_gumymd, ch_subcode, ch_submyung, "
            SQL = SQL & nln & " ch_sutakchk, ch_jungsang, ch_values, ch_mcodegubun, ch_savechk, ch_yongbup, "
            SQL = SQL & nln & " ch_chamgo, ch_username, ch_dc, ch_orderday, ch_orderchongto, ch_oilto, "
            SQL = SQL & nln & " ch_ohaesu, ch_ochongto, ch_oyongbup, ch_osutak, ch_progress, ch_progressrtf, "
            SQL = SQL & nln & " ch_indate, ch_acdate, ch_opdate, ch_acuser, ch_opuser, ch_acsign, "
            SQL = SQL & nln & " ch_opsign, ch_accert, ch_opcert, ch_etc1, ch_etc2, ch_etc3, "
            SQL = SQL & nln & " ch_etc4, ch_etc5, ch_etc6, ch_etc7, ch_etc8, ch_etc9, "
            SQL = SQL & nln & " ch_etc10, ch_ordernumber, ch_durnumber, ch_psymedi, ch_joje"    '2023.12.23 ch_joje 지시오더항목 추가(삽입위치) 
            SQL = SQL & nln & ") VALUES ("
            SQL = SQL & nln & " NULL, " & chR.gdAuto & ", " & wJr.Auto & ", " & wJy.Auto & ", '" & chR.Saup & "', '" & chR.Weibgu & "', "
            SQL = SQL & nln & " '" & chR.Chart & "', '" & chR.Yuhyung & "', '" & chR.Jinchal & "', '" & wJr.Ymd & "', '" & chR.Gubun & "', '" & chR.SebuGubun & "', "
            SQL = SQL & nln & " '" & chR.JupYmd & "', " & chR.Dup1 & ", " & chR.Dup & ", '" & chR.ysCode & "', '" & chR.Chk & "', '" & chR.Myung & "', "
            SQL = SQL & nln & " '" & chR.Ilto & "', '" & chR.Chongto & "', '" & chR.Haesu & "', '" & chR.Gumymd & "', '" & chR.subCode & "', '" & chR.subMyung & "', "
            SQL = SQL & nln & " '" & chR.sutakChk & "', '" & chR.Jungsang & "', '" & chR.Values & "', '" & chR.mCodeGubun & "', '" & chR.SaveChk & "', '" & chR.Yongbup & "', "
            SQL = SQL & nln & " '" & tmpDate & "', '" & chR.Username & "', '0', '" & chR.orderDay & "', " & chR.orderChongto & ", '" & chR.oIlto & "', "
            SQL = SQL & nln & "'" & chR.oHaesu & "', '" & chR.oChongto & "', '" & chR.oYongbup & "', '0', '', '', "
            SQL = SQL & nln & " DATE_FORMAT(now(),'%Y%m%d%H%i%s'), '', '', '', '', NULL, "
            SQL = SQL & nln & " NULL, '', '', '', '', '" & chR.Etc3 & "', "
            SQL = SQL & nln & " '', '', '', '', '', '', "
            SQL = SQL & nln & " '', '" & chR.orderNumber & "', '" & chR.durNumber & "', '" & chR.psyMedi & "', " & If(notSchedule = "1", 1, 0)
            SQL = SQL & nln & ")"
            My_EXECUTE(myCon, SQL, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(SQL)
            Return False
        End Try

        ' chAutoSeek reads LAST_INSERT_ID() on myCon, so it must directly follow the insert above.
        ' The row just written carries ch_ymd = chR.Ymd, so the query finds at least that row.
        chR.Auto = chAutoSeek(chTbl, chR.Ymd)

        ' Start and end are stored as the current day's yyyyMMdd followed by the schedule's HHmm,
        ' the 12-character form that ptListReadFromRs cuts back to HHmm. The date part is today,
        ' not chR.Ymd.
        Dim sTime As String = Format(Now, "yyyyMMdd") & psR.sTime
        Dim eTime As String = Format(Now, "yyyyMMdd") & psR.eTime
        Try
            SQL = " REPLACE INTO ptlist "
            SQL = SQL & " ( pl_auto, pl_ymd, pl_chauto, pl_psauto, pl_dup, pl_dc, pl_chk, pl_yscode, pl_myung, pl_stime, pl_etime, pl_pchk, pl_progress, pl_progressrtf, pl_opdate, "
            SQL = SQL & " pl_opuser, pl_opsign, pl_opcert, pl_etc1, pl_etc2, pl_etc3, pl_etc4, pl_etc5 ) "
            SQL = SQL & " VALUES ( "
            ' pl_dup is fixed at 1 and pl_pchk at '0'. pl_opdate gets the server time, pl_opuser
            ' the signed-in user and pl_opsign EMRSignAuto.
            SQL = SQL & " NULL, '" & chR.Ymd & "', " & chR.Auto & ", " & psR.Auto & ", 1, '0', '" & chR.Chk & " ', '" & chR.ysCode & "', '" & chR.Myung & "', '" & sTime & "', '" & eTime & "', '0', "
            SQL = SQL & " '', '', DATE_FORMAT(now(),'%Y%m%d%H%i%s'), '" & chR.Username & "', '" & EMRSignAuto & "', '', '', '', '', '', '' ) "
            My_EXECUTE(myCon, SQL, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(SQL)
            Return False
        End Try

        Return True
    End Function

    ''' <summary>
    ''' Returns "Y" when gh has a row for the trimmed date with gh_saup '00', and "N" otherwise. A
    ''' failed query also yields "N".
    ''' </summary>
    Public Function GonghyuCheck(ByVal Ymd As String) As String
        Dim SQL As String = ""
        Dim dt As DataTable = Nothing

        [GonghyuCheck] = "N"

        Try
            SQL = " SELECT * FROM gh "
            SQL = SQL & " WHERE gh_ymd = '" & Trim(Ymd) & "' "
            SQL = SQL & " AND gh_saup = '00' "
            dt = My_SELECT(myCon, SQL, WSREC.DBDir)
        Catch
            ErrLog2(SQL)
            Exit Function
        End Try

        If dt.Rows.Count < 1 Then
            [GonghyuCheck] = "N"
        Else
            [GonghyuCheck] = "Y"
        End If

        dt = Nothing
    End Function


    ''' <summary>
    ''' Returns the label for a two-digit Yuhyung code. After trimming, codes other than "04"
    ''' through "09" return "".
    ''' </summary>
    Public Function YuhyungNameSeek(ByVal Yuhyung As String) As String
        Dim Gijun As String = ""
        YuhyungNameSeek = ""

        Gijun = Trim(Yuhyung)

        Select Case Gijun
            Case "04"
                YuhyungNameSeek = "보험"
            Case "05"
                YuhyungNameSeek = "의급"
            Case "06"
                YuhyungNameSeek = "일반"
            Case "07"
                YuhyungNameSeek = "자보"
            Case "08"
                YuhyungNameSeek = "산재"
            Case "09"
                YuhyungNameSeek = "100%"
        End Select
    End Function

    ''' <summary>
    ''' Picks the ich Yuhyung in effect on Ymd for a chart and ch_ibymd: rows start on or before
    ''' Ymd, end blank or on or after it, newest start first. A non-empty Yuhyung argument wins when
    ''' any such row carries it; otherwise the newest row's value is used. No row or an error
    ''' returns the argument unchanged.
    ''' </summary>
    Friend Function ibwonYuhyungSeek(ByVal Chart As String, ByVal Ibymd As String, ByVal Ymd As String,
                                     Optional Yuhyung As String = "") As String
        Dim dtTemp As DataTable = Nothing
        Dim SQL As String = ""

        Try
            SQL = " SELECT ch_yuhyung FROM ich "
            SQL = SQL & " WHERE ch_chart = '" & Chart & "' "
            SQL = SQL & " AND ch_ibymd = '" & Ibymd & "' "
            SQL = SQL & " AND ch_startymd <= '" & Ymd & "' "
            SQL = SQL & " AND ( ch_endymd = '' OR ( ch_endymd <> '' AND ch_endymd >= '" & Ymd & "' )) "
            SQL = SQL & " ORDER BY ch_startymd DESC "
            dtTemp = My_SELECT(myCon, SQL, WSREC.DBDir)
            If dtTemp.Rows.Count = 0 Then
                ibwonYuhyungSeek = Yuhyung
            Else
                If Yuhyung <> "" Then
                    ' DataTable.Select filters the rows already fetched in memory, so no second
                    ' query is made.
                    If dtTemp.Select("ch_yuhyung = '" & Yuhyung & "' ").Length > 0 Then
                        dtTemp.Dispose()
                        ibwonYuhyungSeek = Yuhyung
                        Exit Function
                    End If
                End If
                ibwonYuhyungSeek = Trim(dtTemp.Rows(0)("ch_yuhyung") & "")
            End If
        Catch ex As Exception
            ErrLog2(ex.Message)
            ibwonYuhyungSeek = Yuhyung
        End Try
        dtTemp = Nothing
    End Function


    ''' <summary>
    ''' Returns jr_auto of the first row in the jr table named by jrTbl that matches every key
    ''' column, read from the site database WSREC.JinryoDir &amp; Saup. It returns 0 when no row
    ''' matches or the query fails.
    ''' </summary>
    Public Function jrAutoSeek(ByVal jrTbl As String, ByVal Saup As String, ByVal Weibgu As String, ByVal Chart As String,
                               ByVal Yuhyung As String, ByVal Jinchal As String, ByVal Ymd As String) As Double
        Dim SQL As String = ""
        Dim dt As DataTable = Nothing
        jrAutoSeek = 0

        Try
            SQL = " SELECT jr_auto FROM " & jrTbl & " "
            SQL = SQL & " WHERE jr_saup = '" & Saup & "' "
            SQL = SQL & " AND jr_weibgu = '" & Weibgu & "' "
            SQL = SQL & " AND jr_chart = '" & Chart & "' "
            SQL = SQL & " AND jr_yuhyung = '" & Yuhyung & "' "
            SQL = SQL & " AND jr_jinchal = '" & Jinchal & "' "
            SQL = SQL & " AND jr_ymd = '" & Ymd & "' "
            dt = My_SELECT(myCon, SQL, WSREC.JinryoDir & Saup)
        Catch
            ErrLog2(SQL)
            Exit Function
        End Try

        If dt.Rows.Count = 0 Then
            [jrAutoSeek] = 0
            Exit Function
        End If

        [jrAutoSeek] = dt.Rows(0)("jr_auto")

        dt = Nothing
    End Function


    ''' <summary>
    ''' Returns the largest jy_milto under a jr_auto in the site database, or 0. Unlike jyDupSeek
    ''' and mdMaxDupSeek, it returns the current maximum rather than the next value.
    ''' </summary>
    Public Function jyMaxSeqSeek(ByVal jyTbl As String, ByVal jrAuto As Double, ByVal Saup As String) As Long
        Dim SQL As String = ""
        Dim dt As DataTable = Nothing
        jyMaxSeqSeek = 0

        Try
            SQL = " SELECT IFNULL(MAX(jy_milto), 0) AS maxseq FROM " & jyTbl & " "
            SQL = SQL & " WHERE jy_jrauto = " & jrAuto & " "
            dt = My_SELECT(myCon, SQL, WSREC.JinryoDir & Saup)
        Catch
            ErrLog2(SQL)
            Exit Function
        End Try

        If dt.Rows.Count = 0 Then
            jyMaxSeqSeek = 0
        Else
            If String.IsNullOrEmpty(dt.Rows(0)("maxseq")) Then
                jyMaxSeqSeek = 0
            Else
                jyMaxSeqSeek = dt.Rows(0)("maxseq")
            End If
        End If

        dt = Nothing
    End Function

    ''' <summary>
    ''' LAST_INSERT_ID() is kept per connection and gives the key from the latest auto-increment
    ''' insert on myCon. FROM and WHERE only make the query return rows, each carrying that same
    ''' value, so 0 comes back when no ch row has that date.
    ''' </summary>
    Public Function chAutoSeek(ByVal chTbl As String, ByVal Ymd As String) As Double
        Dim SQL As String = ""
        Dim dt As DataTable = Nothing
        chAutoSeek = 0
        Try
            SQL = " SELECT LAST_INSERT_ID() AS chauto FROM " & chTbl & " "
            SQL = SQL & " WHERE ch_ymd = '" & Ymd & "' "
            dt = My_SELECT(myCon, SQL, WSREC.DBDir)
        Catch
            ErrLog2(SQL)
            Exit Function
        End Try

        If dt.Rows.Count = 0 Then
            chAutoSeek = 0
        Else
            chAutoSeek = dt.Rows(0)("chAuto")
        End If

        dt = Nothing
    End Function

    ''' <summary>
    ''' Returns characters 3 and 4 of the first kt_code between "1900" and "2000" (exclusive,
    ''' compared as strings) whose kt_kita equals bCode; for example "1905" gives "05". It returns
    ''' "" when nothing matches or the query fails.
    ''' </summary>
    Public Function sebuGubunSeek(ByVal bCode As String) As String
        Dim SQL As String = ""
        Dim dt As DataTable = Nothing

        Try
            SQL = " SELECT MID(kt_code, 3, 2) AS jcode FROM kt "
            SQL = SQL & " WHERE kt_code > '1900' "       '/*1900-1999 세부코드*/ 
            SQL = SQL & " AND kt_code < '2000' "
            SQL = SQL & " AND kt_kita = '" & bCode & "' "
            SQL = SQL & " ORDER BY kt_code ASC "
            dt = My_SELECT(myCon, SQL, WSREC.DBDir)
        Catch
            ErrLog2(SQL)
            Return ""
        End Try

        If dt.Rows.Count = 0 Then
            [sebuGubunSeek] = ""
        Else
            [sebuGubunSeek] = Trim(dt.Rows(0)("jCode") & "")
        End If

        dt = Nothing
    End Function

    ''' <summary>
    ''' Returns gd_auto for the key, or 0. gd_jinchal joins the filter only when the site's kSetup10
    ''' is "M" or its kSetup28 is "Y", both compared in upper case. With neither set, rows that
    ''' differ only in jinchal match the same key.
    ''' </summary>
    Public Function gdAutoSeek(ByVal gdTbl As String, ByVal Saup As String, ByVal Weibgu As String, ByVal Chart As String,
                               ByVal Yuhyung As String, ByVal Jinchal As String, ByVal Ymd As String, ByVal Gubun As String,
                               ByVal sebuGubun As String) As Double
        Dim SQL As String = ""
        Dim dt As DataTable = Nothing
        gdAutoSeek = 0

        Try
            SQL = " SELECT gd_auto FROM " & gdTbl & " "
            SQL = SQL & " WHERE gd_saup = '" & Saup & "' "
            SQL = SQL & " AND gd_weibgu = '" & Weibgu & "' "
            SQL = SQL & " AND gd_chart = '" & Chart & "' "
            SQL = SQL & " AND gd_yuhyung = '" & Yuhyung & "' "
            If UCase(Trim(WKSREC(Saup).kSetup10)) = "M" Or UCase(Trim(WKSREC(Saup).kSetup28)) = "Y" Then
                SQL = SQL & " AND gd_jinchal = '" & Jinchal & "' "
            End If
            SQL = SQL & " AND gd_ymd = '" & Ymd & "' "
            SQL = SQL & " AND gd_gubun = '" & Gubun & "' "
            SQL = SQL & " AND gd_sebugubun = '" & sebuGubun & "' "
            dt = My_SELECT(myCon, SQL, WSREC.DBDir)
        Catch
            ErrLog2(SQL)
            Exit Function
        End Try

        If dt.Rows.Count = 0 Then
            gdAutoSeek = 0
        Else
            gdAutoSeek = dt.Rows(0)("gd_auto")
        End If

        dt = Nothing
    End Function

    ''' <summary>
    ''' Returns sk_kormyung for the code, passed through GetStr with 0. It returns "" when the code
    ''' is missing or the query fails.
    ''' </summary>
    Public Function skMyungSeek(ByVal Skcode As String, ByVal Ymd As String) As String
        Dim SQL As String = ""
        Dim dt As DataTable = Nothing
        skMyungSeek = ""

        Try
            SQL = " SELECT sk_kormyung FROM sk "
            SQL = SQL & " WHERE sk_code = '" & Skcode & "' "
            dt = My_SELECT(myCon, SQL, WSREC.DBDir)
        Catch
            ErrLog2(SQL)
            Exit Function
        End Try

        If dt.Rows.Count < 1 Then
            [skMyungSeek] = ""
        Else
            [skMyungSeek] = GetStr(Trim(dt.Rows(0)("sk_kormyung") & ""), 0)
        End If

        dt = Nothing
    End Function

    ''' <summary>
    ''' Returns md_auto for the chart, date and jyAuto, or 0 when none or on error.
    ''' </summary>
    Public Function mdAutoSeek(ByVal Saup As String, ByVal Chart As String, ByVal Ymd As String, ByVal jyAuto As Double) As Double
        Dim SQL As String = ""
        Dim dt As DataTable = Nothing
        mdAutoSeek = 0

        Try
            SQL = " SELECT md_auto FROM md "
            SQL = SQL & " WHERE md_chart = '" & Chart & "' "
            SQL = SQL & " AND md_ymd = '" & Ymd & "' "
            SQL = SQL & " AND md_jyauto = " & jyAuto & " "
            dt = My_SELECT(myCon, SQL, WSREC.DBDir)
        Catch
            ErrLog2(SQL)
            Exit Function
        End Try

        If dt.Rows.Count = 0 Then
            mdAutoSeek = 0
        Else
            mdAutoSeek = dt.Rows(0)("md_auto")
        End If

        dt = Nothing
    End Function

    ''' <summary>
    ''' Returns the next md_dup for a chart and date as MAX plus 1. An empty day gives IFNULL's 0
    ''' plus 1, which is 1, and a failure returns the preset 1.
    ''' </summary>
    Public Function mdMaxDupSeek(ByVal Saup As String, ByVal Chart As String, ByVal Ymd As String) As Long
        Dim SQL As String = ""
        Dim dt As DataTable = Nothing
        mdMaxDupSeek = 1

        Try
            SQL = " SELECT IFNULL(MAX(md_dup), 0) AS maxdup FROM md "
            SQL = SQL & " WHERE md_chart = '" & Chart & "' "
            SQL = SQL & " AND md_ymd = '" & Ymd & "' "
            dt = My_SELECT(myCon, SQL, WSREC.DBDir)
        Catch
            ErrLog2(SQL)
            Exit Function
        End Try

        If dt.Rows.Count = 0 Then
            [mdMaxDupSeek] = 1
        Else
            If String.IsNullOrEmpty(dt.Rows(0)("MaxDup")) Then
                [mdMaxDupSeek] = 1
            Else
                [mdMaxDupSeek] = dt.Rows(0)("MaxDup") + 1
            End If
        End If

        dt = Nothing
    End Function

    ''' <summary>
    ''' Cancels one schedule. A schedule not found, missing or already cancelled, returns False.
    ''' ps_chk "1" or "2" blocks cancellation and, unless notMessage is set, appends a dated message
    ''' to inMessage on a new line, so batch callers collect one line per refusal.
    ''' </summary>
    Public Function ptScheduleDelete(ByVal psAuto As Double, Optional ByRef inMessage As String = "",
                                     Optional ByVal notMessage As Boolean = False) As Boolean
        Dim psR As PtScheduleRecord
        Dim SQL As String = ""

        If Not ptScheduleReadFromAuto(psAuto, psR) Then
            ptScheduleDelete = False
        ElseIf Trim(psR.Chk) = "1" Or Trim(psR.Chk) = "2" Then
            If Not notMessage Then
                ' The date goes through the "0000년 00월 00일" digit mask and the item name is quoted
                ' with backticks.
                Dim msgText As String = Format(Val(psR.Ymd), "0000년 00월 00일") & " `" & psR.etcName & "`는(은) 처리완료 되었습니다.!!, 취소할 수 없습니다."
                If Trim(inMessage) = "" Then
                    inMessage = msgText
                Else
                    inMessage = inMessage & vbCrLf & msgText
                End If
            End If
            ptScheduleDelete = False
        Else
            ' Any linked order is removed first; only then is the row soft-deleted by setting
            ' ps_dc '1', resetting ps_etc1 to '0' and recording the cancel time and user.
            ' PtOrderDelete returns True unless it throws, so the UPDATE runs whenever the checks
            ' pass.
            If PtOrderDelete(psR) Then
                SQL = " UPDATE ptschedule SET "
                SQL = SQL & " ps_etc1 = '0', "
                SQL = SQL & " ps_dc = '1', "
                SQL = SQL & " ps_dcdate = DATE_FORMAT(now(),'%Y%m%d%H%i%s'), "
                SQL = SQL & " ps_dcuser = '" & mUsrR.ID & "', "
                SQL = SQL & " ps_dccert = '' "
                SQL = SQL & " WHERE ps_auto = " & psR.Auto & " "
                My_EXECUTE(myCon, SQL, WSREC.DBDir)
            End If
            ptScheduleDelete = True
        End If
    End Function

    ''' <summary>
    ''' A schedule with jyAuto 0 has no linked order, so nothing is removed. Otherwise a
    ''' Jinryo.OrderDelete is built from the schedule's key fields and jyAuto, and Delete runs
    ''' before SaveHistory.
    ''' </summary>
    Public Function PtOrderDelete(ByVal psR As PtScheduleRecord) As Boolean
        If psR.jyAuto = 0 Then Return True
        Dim _delete = New Jinryo.OrderDelete(Jinryo.OrderLocation.Mulri, Nothing, mUsrR, psR.Saup, psR.Ymd, psR.Chart, psR.Weibgu, psR.Yuhyung, psR.Jinchal, psR.ysCode, psR.jyAuto, EMRSignAuto)
        _delete.Delete()
        _delete.SaveHistory()
        Return True
    End Function

#Region "operatorColorLoad"
    ''' <summary>
    ''' Fills a 1-based array from labbase index '3' in code order: slot 0 stays empty and slot i
    ''' holds the i-th row, so UBound equals the row count. The function's return value is always
    ''' "".
    ''' </summary>
    Public Function operatorColorLoad(ByRef ocR() As OperatorColorRecord) As String
        Dim SQL As String = ""
        Dim dt As DataTable = Nothing
        Dim i As Integer = 0

        operatorColorLoad = ""

        ' Erase followed by ReDim (0) guarantees an array exists even when the query fails or
        ' finds nothing, which operatorColorSeek needs for UBound.
        Erase ocR
        ReDim Preserve ocR(0)

        i = 0

        Try
            SQL = " SELECT lb_code, lb_myung, lb_etc1 FROM labbase "
            SQL = SQL & " WHERE lb_index = '3' "
            SQL = SQL & " ORDER BY lb_code ASC "

            dt = My_SELECT(myCon, SQL, WSREC.DBDir)
        Catch
            ErrLog2(SQL)
            Exit Function
        End Try

        If dt.Rows.Count = 0 Then
            dt = Nothing
            operatorColorLoad = ""
            Exit Function
        End If

        If dt.Rows.Count > 0 Then
            For Each iRow As DataRow In dt.Rows
                i += 1
                ' The array grows by one slot per row, and Preserve keeps the slots already
                ' filled.
                ReDim Preserve ocR(i)
                With ocR(i)
                    .ptOPERATOR = Trim(iRow("lb_code") & "")
                    .operName = Trim(iRow("lb_myung") & "")
                    .operColor = Trim(iRow("lb_etc1") & "")
                End With
            Next
        End If

        dt = Nothing

    End Function
#End Region

    ''' <summary>
    ''' Searches from slot 1 upward, ignoring case, matching the layout operatorColorLoad builds.
    ''' With no match, or when only slot 0 exists, it returns the string "16777215".
    ''' </summary>
    Public Function operatorColorSeek(ByVal nOperator As String, ByVal ocR() As OperatorColorRecord) As String
        Dim ArrayCount As Integer = 0
        operatorColorSeek = CStr(16777215)
        For ArrayCount = 1 To UBound(ocR)
            If UCase(nOperator) = UCase(ocR(ArrayCount).ptOPERATOR) Then
                operatorColorSeek = ocR(ArrayCount).operColor
                Exit Function
            End If
        Next

    End Function

    ''' <summary>
    ''' 1 maps to the label for Sunday through 7 for Saturday, the same numbering as Weekday with
    ''' its default first day. Any other value returns "".
    ''' </summary>
    Public Function weekNameSeek(ByVal inWeek As Integer) As String
        weekNameSeek = ""
        Select Case inWeek
            Case 1
                weekNameSeek = "일"
            Case 2
                weekNameSeek = "월"
            Case 3
                weekNameSeek = "화"
            Case 4
                weekNameSeek = "수"
            Case 5
                weekNameSeek = "목"
            Case 6
                weekNameSeek = "금"
            Case 7
                weekNameSeek = "토"
        End Select
    End Function

    ''' <summary>
    ''' Reads pcl_pspertime and pcl_term of the first ptcodelist row for the Base and baseEtc pair
    ''' into the ByRef arguments, with NULL read as 0 through IFNULL, and returns True. With no row
    ''' it returns False and leaves them unchanged. There is no Try, so query errors reach the
    ''' caller.
    ''' </summary>
    Public Function scheduleTermSeek(ByVal Base As String, ByVal baseEtc As String, Optional ByRef Pspertime As Integer = 0, Optional ByRef Term As Integer = 0) As Boolean
        Dim SQL As String = ""
        Dim dt As DataTable = Nothing

        SQL = " SELECT IFNULL(pcl_pspertime, 0), IFNULL(pcl_term, 0) FROM ptcodelist "
        SQL = SQL & " WHERE pcl_base = '" & Base & "' "
        SQL = SQL & " AND pcl_baseetc = '" & baseEtc & "' "
        dt = My_SELECT(myCon, SQL, WSREC.DBDir)
        If dt.Rows.Count = 0 Then
            scheduleTermSeek = False
        Else
            Pspertime = dt.Rows(0)(0)
            Term = dt.Rows(0)(1)
            scheduleTermSeek = True
        End If

        dt = Nothing
    End Function

    ''' <summary>
    ''' Counts non-deleted schedules of one operator and item whose time range overlaps sTime to
    ''' eTime. ptCenter "00" counts across all centers, and a query error returns 0.
    ''' </summary>
    Public Function schedulePerTimesSeek(ByVal Base As String, ByVal baseEtc As String, ByVal Ymd As String, ByVal sTime As String, ByVal eTime As String, ByVal nOperator As String, Optional ByVal ptCenter As String = "00") As Long
        Dim SQL As String = ""
        Dim dt As DataTable = Nothing
        Dim totCount As Long = 0

        Try
            SQL = " SELECT COUNT(*) AS cnt FROM ptschedule "
            SQL = SQL & " WHERE ps_ymd = '" & Ymd & "' "
            ' Overlap means existing start before the new end and existing end after the new
            ' start, compared as fixed-width HHmm strings. Touching slots do not count: an
            ' existing 0900 to 0930 against a new 0930 to 1000 gives 0.
            SQL = SQL & " AND ps_stime < '" & eTime & "' "
            SQL = SQL & " AND ps_etime > '" & sTime & "' "
            SQL = SQL & " AND ps_base = '" & Base & "' "
            SQL = SQL & " AND ps_baseetc = '" & baseEtc & "' "
            SQL = SQL & " AND ps_operator = '" & nOperator & "' "
            If Trim(ptCenter) <> "00" Then
                SQL = SQL & " AND ps_center = '" & ptCenter & "' "
            End If
            SQL = SQL & " AND ps_dc <> '1' "
            dt = My_SELECT(myCon, SQL, WSREC.DBDir)
        Catch
            ErrLog2(SQL)
            Exit Function
        End Try

        If dt.Rows.Count = 0 Then
            schedulePerTimesSeek = 0
        Else
            schedulePerTimesSeek = dt.Rows(0)("Cnt")
        End If

        dt = Nothing
    End Function

    ''' <summary>
    ''' Reports the first non-deleted schedule on Ymd that overlaps sTime to eTime, with touching
    ''' slots excluded, under the rule chosen by dupIndex. "1" means the same chart sCode1, "2" the
    ''' same operator sCode1, and "4" operator nOperator excluding the item sCode1/sCode2 itself;
    ''' any other value means any schedule. nExchange excludes psAuto, so a schedule being moved
    ''' does not collide with itself.
    ''' </summary>
    Public Function scheduleDuplicateSeek(ByVal Ymd As String, ByVal sTime As String, ByVal eTime As String, ByRef inMessage As String,
                                          ByVal dupIndex As String, Optional ByVal ptCenter As String = "",
                                          Optional ByVal sCode1 As String = "", Optional ByVal sCode2 As String = "",
                                          Optional ByVal nOperator As String = "", Optional ByVal exBaseEtc As String = "",
                                          Optional ByVal nExchange As Boolean = False, Optional ByVal psAuto As Double = 0) As Boolean
        Dim SQL As String = ""
        Dim dt As DataTable = Nothing
        inMessage = ""

        Try
            SQL = " SELECT ps_ymd, ps_stime, ps_etcname, ps_suname FROM ptschedule "
            SQL = SQL & " WHERE ps_ymd = '" & Ymd & "' "
            SQL = SQL & " AND ps_stime < '" & eTime & "' "
            SQL = SQL & " AND ps_etime > '" & sTime & "' "
            Select Case Trim(dupIndex)
                Case "1"
                    SQL = SQL & " AND ps_chart = '" & sCode1 & "' "
                    If nExchange Then
                        SQL = SQL & " AND ps_auto <> " & psAuto & " "
                    End If
                Case "2"
                    ' Only the exact value "00" drops the center filter; the empty default
                    ' compares ps_center with ''.
                    If Trim(ptCenter) <> "00" Then
                        SQL = SQL & " AND ps_center = '" & ptCenter & "' "
                    End If
                    SQL = SQL & " AND ps_operator = '" & sCode1 & "' "
                    If nExchange Then
                        SQL = SQL & " AND ps_auto <> " & psAuto & " "
                    End If
                    ' exBaseEtc names one item that may overlap without being reported.
                    If Trim(exBaseEtc) <> "" Then
                        SQL = SQL & " AND ps_baseetc <> '" & exBaseEtc & "' "
                    End If
                Case "4"
                    If Trim(ptCenter) <> "00" Then
                        SQL = SQL & " AND ps_center = '" & ptCenter & "' "
                    End If
                    SQL = SQL & " AND ps_operator = '" & nOperator & "' "
                    SQL = SQL & " AND NOT ( ps_base = '" & sCode1 & "' "
                    SQL = SQL & " AND ps_baseetc = '" & sCode2 & "' ) "
                    If Trim(exBaseEtc) <> "" Then
                        SQL = SQL & " AND ps_baseetc <> '" & exBaseEtc & "' "
                    End If
                    If nExchange Then
                        SQL = SQL & " AND ps_auto <> " & psAuto & " "
                    End If
                Case Else
                    If nExchange Then
                        SQL = SQL & " AND ps_auto <> " & psAuto & " "
                    End If
            End Select
            SQL = SQL & " AND ps_dc <> '1' "
            dt = My_SELECT(myCon, SQL, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(SQL)
            Return False
        End Try

        If dt.Rows.Count = 0 Then
            scheduleDuplicateSeek = False
        Else
            scheduleDuplicateSeek = True
            Dim dupTime As String = Trim(dt.Rows(0)("ps_stime") & "")
            Dim dupName As String = ""
            ' The message names ps_etcname for rules "1" and "4" and ps_suname otherwise. The
            ' start time goes through the "00시 00분" mask, so "0930" becomes "09시 30분". Only the
            ' first match is described.
            Select Case Trim(dupIndex)
                Case "1", "4"
                    dupName = Trim(dt.Rows(0)("ps_etcname") & "")
                Case Else
                    dupName = Trim(dt.Rows(0)("ps_suname") & "")
            End Select
            inMessage = vbCrLf & Format(Val(Ymd), "0000년 00월 00일") & " " & Format(Val(dupTime), "00시 00분") & "에는 " & dupName & "님이 등록되어 있습니다.!!"
        End If

        dt = Nothing
    End Function

    ''' <summary>
    ''' Finds an overlapping schedule of the same operator whose item is flagged in lb_etc1 of its
    ''' labbase index '1' row. nIndex "2" tests the 4th character and ignores the caller's own Base
    ''' and baseEtc item; any other nIndex tests the 3rd character. These are the positions
    ''' notDuplicateSeek returns as notDuplicate4 and notDuplicate3.
    ''' </summary>
    Public Function scheduleAloneSeek(ByVal Ymd As String, ByRef sTime As String, ByRef eTime As String, ByRef inMessage As String,
                                      ByVal nOperator As String, Optional ByVal ptCenter As String = "", Optional ByVal nIndex As String = "",
                                      Optional ByVal Base As String = "", Optional ByVal baseEtc As String = "") As Boolean
        Dim SQL As String = ""
        Dim dt As DataTable = Nothing
        inMessage = ""

        SQL = " SELECT ps_stime, ps_etime, ps_etcname FROM ptschedule, labbase  "
        SQL = SQL & " WHERE lb_index = '1' "
        SQL = SQL & " AND ps_base = lb_subcode "
        SQL = SQL & " AND ps_baseetc = lb_code "
        SQL = SQL & " AND ps_ymd = '" & Ymd & "' "
        SQL = SQL & " AND ps_stime < '" & eTime & "' "
        SQL = SQL & " AND ps_etime > '" & sTime & "' "
        If Trim(nIndex) = "2" Then
            ' MID in this SQL counts from 1, matching VB's Mid positions used in notDuplicateSeek.
            SQL = SQL & " AND MID(lb_etc1, 4, 1) = '1' "
            SQL = SQL & " AND NOT ( ps_base = '" & Base & "' "
            SQL = SQL & " AND ps_baseetc = '" & baseEtc & "' ) "
        Else
            SQL = SQL & " AND MID(lb_etc1, 3, 1) = '1' "
        End If

        SQL = SQL & " AND ps_operator = '" & nOperator & "' "

        If Trim(ptCenter) <> "00" Then
            SQL = SQL & " AND ps_center = '" & ptCenter & "' "
        End If

        SQL = SQL & " AND ps_dc <> '1' "

        dt = My_SELECT(myCon, SQL, WSREC.DBDir)

        If dt.Rows.Count = 0 Then
            scheduleAloneSeek = False
        Else
            scheduleAloneSeek = True

            ' On a hit, the ByRef sTime, eTime and inMessage are overwritten with the found row's
            ' times and item name. The query has no Try.
            With dt.Rows(0)
                sTime = Trim(.Item("ps_stime") & "")
                eTime = Trim(.Item("ps_etime") & "")
                inMessage = Trim(.Item("ps_etcname") & "")
            End With
        End If

        dt.Dispose()

    End Function

    ''' <summary>
    ''' Splits the first four characters of lb_etc1 for the item's labbase index '1' row into flags
    ''' that are "1" or else "0". For example, "1012" gives "1", "0", "1", "0", and a shorter value
    ''' such as "1" gives "1", "0", "0", "0" because Mid returns "". Returns False with the outputs
    ''' unchanged when the item is missing or the query fails.
    ''' </summary>
    Public Function notDuplicateSeek(ByVal Base As String, ByVal baseEtc As String,
                                    Optional ByRef notDuplicate1 As String = "0",
                                    Optional ByRef notDuplicate2 As String = "0",
                                    Optional ByRef notDuplicate3 As String = "0",
                                    Optional ByRef notDuplicate4 As String = "0",
                                    Optional ByRef exBaseEtc As String = "") As Boolean
        Dim SQL As String = ""
        Dim dt As DataTable = Nothing

        Try
            SQL = " SELECT lb_etc1, lb_etc3 FROM labbase "
            SQL = SQL & " WHERE lb_index = '1' "
            SQL = SQL & " AND lb_code = '" & baseEtc & "' "
            SQL = SQL & " AND lb_subcode = '" & Base & "' "
            SQL = SQL & " ORDER BY lb_code ASC "
            dt = My_SELECT(myCon, SQL, WSREC.DBDir)
            If dt.Rows.Count = 0 Then
                dt = Nothing
                notDuplicateSeek = False
                Exit Function
            Else
                With dt.Rows(0)
                    Dim notDuplicate As String = Trim(.Item("lb_etc1") & "")
                    notDuplicate1 = Mid(notDuplicate, 1, 1)
                    If Trim(notDuplicate1) <> "1" Then
                        notDuplicate1 = "0"
                    End If
                    notDuplicate2 = Mid(notDuplicate, 2, 1)
                    If Trim(notDuplicate2) <> "1" Then
                        notDuplicate2 = "0"
                    End If
                    notDuplicate3 = Mid(notDuplicate, 3, 1)
                    If Trim(notDuplicate3) <> "1" Then
                        notDuplicate3 = "0"
                    End If
                    notDuplicate4 = Mid(notDuplicate, 4, 1)
                    If Trim(notDuplicate4) <> "1" Then
                        notDuplicate4 = "0"
                    End If
                    ' exBaseEtc receives lb_etc3, the item that scheduleDuplicateSeek's exBaseEtc
                    ' parameter excludes from its overlap check.
                    exBaseEtc = Trim(.Item("lb_etc3") & "")
                End With
            End If
        Catch ex As Exception
            ErrLog2(ex.Message)
            Return False
        End Try

        dt = Nothing

        Return True

    End Function


    ''' <summary>
    ''' Fills a combo with bsbase index '1' entries as "station name" after a leading "  전체" item.
    ''' The previous text is restored right after clearing.
    ''' </summary>
    Public Sub dongLoad(ByVal cmbObj As Object)
        Dim rsTmp As DataTable = Nothing
        Dim SQL As String = ""
        Dim exText As String = cmbObj.Text

        cmbObj.Items.Clear()
        cmbObj.Items.Add("  전체")
        cmbObj.Text = exText

        Try
            SQL = " SELECT bsb_station, bsb_stationname FROM bsbase "
            SQL = SQL & " WHERE bsb_index = '1' "
            SQL = SQL & " ORDER BY bsb_station ASC "
            rsTmp = My_SELECT(myCon, SQL, WSREC.DBDir)
        Catch
            ErrLog2(SQL)
            rsTmp = Nothing
            Exit Sub
        End Try

        If rsTmp.Rows.Count > 0 Then
            For Each iRow As DataRow In rsTmp.Rows
                cmbObj.Items.Add(Trim(iRow.Item("bsb_station") & "") & " " & Trim(iRow.Item("bsb_stationname") & ""))
            Next
        End If

        rsTmp = Nothing
    End Sub

    ''' <summary>
    ''' True when the order has non-deleted lines. Their distinct iol_etcname values are appended to
    ''' Orders joined by "/", so names A and B give "A/B", or "X/A/B" when Orders arrived as "X".
    ''' </summary>
    Public Function InstrOrderListExist(ByVal ioAuto As Double, Optional ByRef Orders As String = "") As Boolean
        Dim SQL As String = ""
        Dim dt As DataTable = Nothing
        InstrOrderListExist = False

        Try
            SQL = " SELECT DISTINCT iol_etcname FROM instrorderlist "
            SQL = SQL & " WHERE iol_ioauto = " & ioAuto & " "
            SQL = SQL & " AND iol_dc <> '1' "
            dt = My_SELECT(myCon, SQL, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(SQL)
            Exit Function
        End Try

        If dt.Rows.Count = 0 Then
            Return False
        Else
            InstrOrderListExist = True
            For Each iRow As DataRow In dt.Rows
                If Trim(Orders) = "" Then
                    Orders = Trim(iRow("iol_etcname") & "")
                Else
                    Orders = Orders & "/" & Trim(iRow("iol_etcname") & "")
                End If
            Next

        End If

        dt = Nothing

    End Function

    ''' <summary>
    ''' Uses the same LAST_INSERT_ID() pattern as chAutoSeek: the value is meaningful only right
    ''' after an instrorder insert on myCon, and 0 comes back when no instrorder row has that chart
    ''' and date.
    ''' </summary>
    Public Function ioAutoSeek(ByVal Chart As String, ByVal Ymd As String) As Double
        Dim SQL As String = ""
        Dim dt As DataTable = Nothing
        ioAutoSeek = 0

        Try
            SQL = " SELECT LAST_INSERT_ID() AS ioauto FROM instrorder "
            SQL = SQL & " WHERE io_chart = '" & Chart & "' "
            SQL = SQL & " AND io_ymd = '" & Ymd & "' "
            dt = My_SELECT(myCon, SQL, WSREC.DBDir)
        Catch
            ErrLog2(SQL)
            Exit Function
        End Try

        If dt.Rows.Count = 0 Then
            ioAutoSeek = 0
        Else
            ioAutoSeek = dt.Rows(0)("ioAuto")
        End If

        dt = Nothing
    End Function

    ''' <summary>
    ''' Cancels every schedule of an order line for the chart, or only those dated strictly after
    ''' Lymd when Lymd is given. Rows already cancelled are selected too, and ptScheduleDelete reads
    ''' them as not found. Refusal messages are dropped because a literal "" is passed for
    ''' inMessage.
    ''' </summary>
    Public Sub PtScheduleDeleteFromIolAuto(ByVal iolAuto As Double, ByVal Chart As String, Optional ByVal Lymd As String = "",
                                           Optional ByVal notMessage As Boolean = False)
        Dim dt As DataTable = Nothing
        Dim SQL As String = ""

        Try
            SQL = " SELECT ps_auto FROM ptschedule "
            SQL = SQL & " WHERE ps_iolauto = " & iolAuto & " "
            SQL = SQL & " AND ps_chart = '" & Chart & "' "
            If Trim(Lymd) <> "" Then
                SQL = SQL & " AND ps_ymd > '" & Lymd & "' "
            End If
            dt = My_SELECT(myCon, SQL, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(SQL)
            Exit Sub
        End Try

        If dt.Rows.Count > 0 Then
            For Each iRow As DataRow In dt.Rows
                ptScheduleDelete(iRow("ps_auto"), "", notMessage)
            Next
        End If

        dt = Nothing
    End Sub

    ''' <summary>
    ''' True when the order, or one line of it when iolAuto is given, has a non-deleted schedule
    ''' whose ps_chk is not '0', optionally only after Lymd. A query error returns False.
    ''' </summary>
    Public Function ptScheduleProcessCheck(ByVal ioAuto As Double, Optional ByVal iolAuto As Double = 0, Optional ByVal Lymd As String = "") As Boolean
        Dim SQL As String = ""
        Dim dt As DataTable = Nothing

        Try
            SQL = " SELECT * FROM ptschedule "
            SQL = SQL & " WHERE ps_ioauto = " & ioAuto & " "
            If iolAuto > 0 Then
                SQL = SQL & " AND ps_iolauto = " & iolAuto & " "
            End If
            If Trim(Lymd) <> "" Then
                SQL = SQL & " AND ps_ymd > '" & Lymd & "' "
            End If
            SQL = SQL & " AND ps_chk <> '0' "
            SQL = SQL & " AND ps_dc <> '1' "
            dt = My_SELECT(myCon, SQL, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(SQL)
            Exit Function
        End Try

        If dt.Rows.Count = 0 Then
            [ptScheduleProcessCheck] = False
        Else
            [ptScheduleProcessCheck] = True
        End If

        dt = Nothing
    End Function

    ''' <summary>
    ''' Returns bsh_bscode from the latest bsh row for this itAuto, chart and bsh_ibymd dated on or
    ''' before Ymd, and "" otherwise.
    ''' </summary>
    Public Function ptbsCodeSeek(ByVal itAuto As Double, ByVal Chart As String, ByVal Ibymd As String, ByVal Ymd As String) As String
        Dim SQL As String = ""
        Dim dt As DataTable = Nothing

        Try
            SQL = " SELECT bsh_bscode FROM bsh "
            SQL = SQL & " WHERE bsh_itauto = " & itAuto & " "
            SQL = SQL & " AND bsh_chart = '" & Chart & "' "
            SQL = SQL & " AND bsh_ibymd = '" & Ibymd & "' "
            SQL = SQL & " AND bsh_ymd <= '" & Ymd & "' "
            SQL = SQL & " ORDER BY bsh_ymd DESC "
            dt = My_SELECT(myCon, SQL, WSREC.DBDir)
        Catch
            ErrLog2(SQL)
            ptbsCodeSeek = ""
            Exit Function
        End Try

        If dt.Rows.Count = 0 Then
            ptbsCodeSeek = ""
        Else
            ptbsCodeSeek = Trim(dt.Rows(0)("bsh_bscode") & "")
        End If

        dt = Nothing
    End Function

    ''' <summary>
    ''' Counts non-deleted lines of the order active on Ymd, meaning iol_ymd is on or before Ymd and
    ''' iol_lymd on or after it. COUNT always yields a row, so 0 means none.
    ''' </summary>
    Public Function InstrOrderListCount(ByVal ioAuto As Double, ByVal Ymd As String) As Long
        Dim SQL As String = ""
        Dim dt As DataTable = Nothing
        InstrOrderListCount = 0

        Try
            SQL = " SELECT IFNULL(COUNT(*), 0) AS count FROM instrorderlist "
            SQL = SQL & " WHERE iol_ioauto = " & ioAuto & " "
            SQL = SQL & " AND iol_ymd <= '" & Ymd & "' "
            SQL = SQL & " AND iol_lymd >= '" & Ymd & "' "
            SQL = SQL & " AND iol_dc <> '1' "
            dt = My_SELECT(myCon, SQL, WSREC.DBDir)
        Catch
            ErrLog2(SQL)

            Exit Function
        End Try

        If dt.Rows.Count = 0 Then
            [InstrOrderListCount] = 0
        Else
            [InstrOrderListCount] = dt.Rows(0)("Count")
        End If

        dt = Nothing
    End Function

    ' 해당일자에 스케줄자료의 갯수를 구한다.
    Public Function ptScheduleCount(ByVal ioAuto As Double, ByVal Ymd As String, Optional ByVal iolAuto As Double = 0) As Long
        Dim SQL As String = ""
        Dim dt As DataTable = Nothing

        Try
            ' With iolAuto, the count is that line's rows on Ymd. Without it, the count is the
            ' number of distinct lines that have at least one schedule that day. Errors return 0.
            If iolAuto <> 0 Then
                SQL = " SELECT IFNULL(COUNT(*), 0) AS count FROM ptschedule "
            Else
                SQL = " SELECT IFNULL(COUNT(DISTINCT ps_iolauto), 0) AS count FROM ptschedule "
            End If
            SQL = SQL & " WHERE ps_ioauto = " & ioAuto & " "
            If iolAuto <> 0 Then
                SQL = SQL & " AND ps_iolauto = " & iolAuto & " "
            End If
            SQL = SQL & " AND ps_ymd = '" & Ymd & "' "
            SQL = SQL & " AND ps_dc <> '1' "
            dt = My_SELECT(myCon, SQL, WSREC.DBDir)
            If dt.Rows.Count = 0 Then
                [ptScheduleCount] = 0
            Else
                [ptScheduleCount] = dt.Rows(0)("Count")
            End If
        Catch ex As Exception
            ErrLog2(ex.Message)
            Exit Function
        End Try

        dt = Nothing
    End Function

    ''' <summary>
    ''' Resets an InstrOrderRecord. InstrOrderReadFromRs never sets oAuto, Count, the sign fields,
    ''' Ibymd, Teymd or itGubun, so they keep these defaults after a read; itGubun defaults to "0",
    ''' not "".
    ''' </summary>
    Public Sub InstrOrderRecordClear(ByRef ioR As InstrOrderRecord)
        ioR.Auto = 0
        ioR.oAuto = 0
        ioR.Saup = ""
        ioR.Weibgu = ""
        ioR.Chart = ""
        ioR.Yuhyung = ""
        ioR.Jinchal = ""
        ioR.Ymd = ""
        ioR.Center = ""
        ioR.CenterName = ""
        ioR.bCode = ""
        ioR.Dup = 0
        ioR.Count = 0
        ioR.Lymd = ""
        ioR.Chk = 0
        ioR.Suname = ""
        ioR.Sex = ""
        ioR.Age = ""
        ioR.bsCode = ""
        ioR.Orders = ""
        ioR.OrdersRTF = ""
        ioR.Progress = ""
        ioR.ProgressRTF = ""
        ioR.Dc = ""
        ioR.inDate = ""
        ioR.Update = ""
        ioR.dcDate = ""
        ioR.inUser = ""
        ioR.upUser = ""
        ioR.dcUser = ""
        ioR.inSign = ""
        ioR.upSign = ""
        ioR.dcSign = ""
        ioR.inCert = ""
        ioR.upCert = ""
        ioR.dcCert = ""
        ioR.Etc1 = ""
        ioR.Etc2 = ""
        ioR.Etc3 = ""
        ioR.Etc4 = ""
        ioR.Etc5 = ""
        ioR.Ibymd = ""                              '2022-04-27
        ioR.Teymd = ""                              '2022-04-27
        ioR.itGubun = "0"                           '2023.02.20
    End Sub


    ''' <summary>
    ''' Resets an InstrOrderListRecord. InstrOrderListReadFromRs leaves notDuplicate1 to 4,
    ''' exBaseEtc and the sign fields at these defaults; notDuplicateSeek can supply the flags and
    ''' exBaseEtc.
    ''' </summary>
    Public Sub InstrOrderListRecordClear(ByRef iolR As InstrOrderListRecord)
        iolR.Auto = 0
        iolR.ioAuto = 0
        iolR.Dup = 0
        iolR.Lymd = ""
        iolR.Center = ""
        iolR.CenterName = ""
        iolR.Chk = 0
        iolR.Base = ""
        iolR.baseName = ""
        iolR.baseEtc = ""
        iolR.etcName = ""
        iolR.Ilto = 0
        iolR.Chamgo = ""
        iolR.Dc = ""
        iolR.inDate = ""
        iolR.Update = ""
        iolR.dcDate = ""
        iolR.inUser = ""
        iolR.upUser = ""
        iolR.dcUser = ""
        iolR.inSign = ""
        iolR.upSign = ""
        iolR.dcSign = ""
        iolR.inCert = ""
        iolR.upCert = ""
        iolR.dcCert = ""
        iolR.Etc1 = ""
        iolR.Etc2 = ""
        iolR.Etc3 = ""
        iolR.Etc4 = ""
        iolR.Etc5 = ""
        iolR.notDuplicate1 = 0
        iolR.notDuplicate2 = 0
        iolR.notDuplicate3 = 0
        iolR.notDuplicate4 = 0
        iolR.exBaseEtc = ""
    End Sub

    ''' <summary>
    ''' ioR is cleared first, so a missing or cancelled order leaves a blank record. There is no
    ''' Try, and Ymd is only forwarded to the bsCode lookup.
    ''' </summary>
    Public Sub InstrOrderReadFromAuto(ByVal ioAuto As Double, ByRef ioR As InstrOrderRecord, Optional ByVal Ymd As String = "")
        Dim SQL As String = ""
        Dim dt As DataTable = Nothing

        InstrOrderRecordClear(ioR)
        SQL = " SELECT * FROM instrorder "
        SQL = SQL & " WHERE io_auto = " & ioAuto & " "
        SQL = SQL & " AND io_dc <> '1' "
        dt = My_SELECT(myCon, SQL, WSREC.DBDir)
        If dt.Rows.Count > 0 Then
            InstrOrderReadFromRs(dt.Rows(0), ioR, Ymd)
        End If

        dt = Nothing
    End Sub

    ''' <summary>
    ''' Age comes from WjData.GetAge for the chart and bsCode from getBsCode, not from columns. The
    ''' order and progress bodies are only right-trimmed, so their leading spaces survive.
    ''' </summary>
    Public Sub InstrOrderReadFromRs(ByVal dR As DataRow, ByRef ioR As InstrOrderRecord, Optional ByVal Ymd As String = "")
        With dR
            ioR.Auto = .Item("io_auto")
            ioR.Saup = Trim(.Item("io_saup") & "")
            ioR.Weibgu = Trim(.Item("io_weibgu") & "")
            ioR.Chart = Trim(.Item("io_chart") & "")
            ioR.Yuhyung = Trim(.Item("io_yuhyung") & "")
            ioR.Jinchal = Trim(.Item("io_jinchal") & "")
            ioR.Ymd = Trim(.Item("io_ymd") & "")
            ioR.Center = Trim(.Item("io_center") & "")
            ioR.CenterName = Trim(.Item("io_centername") & "")
            ioR.bCode = Trim(.Item("io_bcode") & "")
            ioR.Dup = .Item("io_dup")
            ioR.Lymd = Trim(.Item("io_lymd") & "")
            ioR.Chk = Trim(.Item("io_chk") & "")
            ioR.Suname = Trim(.Item("io_suname") & "")
            ioR.Sex = Trim(.Item("io_sex") & "")
            ioR.Age = WjData.GetAge(ioR.Chart)
            ioR.bsCode = getBsCode(ioR.Chart, ioR.Weibgu, Ymd)
            ioR.Orders = RTrim(.Item("io_orders") & "")
            ioR.OrdersRTF = RTrim(.Item("io_ordersrtf") & "")
            ioR.Progress = RTrim(.Item("io_progress") & "")   '/*2004-06-09*/
            ioR.ProgressRTF = RTrim(.Item("io_progressrtf") & "") '/*2004-06-09*/
            ioR.Dc = Trim(.Item("io_dc") & "")
            ioR.inDate = Trim(.Item("io_indate") & "")
            ioR.Update = Trim(.Item("io_update") & "")
            ioR.dcDate = Trim(.Item("io_dcdate") & "")
            ioR.inUser = Trim(.Item("io_inuser") & "")
            ioR.upUser = Trim(.Item("io_upuser") & "")
            ioR.dcUser = Trim(.Item("io_dcuser") & "")
            ioR.inCert = Trim(.Item("io_incert") & "")
            ioR.upCert = Trim(.Item("io_upcert") & "")
            ioR.dcCert = Trim(.Item("io_dccert") & "")
            ioR.Etc1 = Trim(.Item("io_etc1") & "")
            ioR.Etc2 = Trim(.Item("io_etc2") & "")
            ioR.Etc3 = Trim(.Item("io_etc3") & "")
            ioR.Etc4 = Trim(.Item("io_etc4") & "")
            ioR.Etc5 = Trim(.Item("io_etc5") & "")
        End With
    End Sub

    ''' <summary>
    ''' Returns "" unless Weibgu is "1" and a chart is given, and a blank Ymd means today. The
    ''' latest bsh row with both bsh_ibymd and bsh_ymd on or before Ymd supplies the code.
    ''' </summary>
    Private Function getBsCode(ByVal Chart As String, ByVal Weibgu As String, ByVal Ymd As String) As String
        Dim SQL As String = ""
        Dim dt As DataTable = Nothing

        getBsCode = ""

        If Chart = "" Or Weibgu <> "1" Then
            Exit Function
        End If

        If Ymd = "" Then
            Ymd = Format(DateTime.Now, "yyyyMMdd")
        End If

        SQL = " SELECT bsh_bscode FROM bsh "
        SQL = SQL & " WHERE bsh_chart = '" & Chart & "' "
        SQL = SQL & " AND bsh_ibymd <= '" & Ymd & "' "
        SQL = SQL & " AND bsh_ymd <= '" & Ymd & "' "
        SQL = SQL & " ORDER BY bsh_ymd DESC "
        dt = My_SELECT(myCon, SQL, WSREC.DBDir)
        If dt.Rows.Count = 0 Then
            dt = Nothing
            getBsCode = ""
        Else
            getBsCode = Trim(dt.Rows(0)("bsh_bscode") & "")
        End If
    End Function

    ''' <summary>
    ''' iolR is cleared first, so a missing or cancelled line, or a query error, leaves it blank.
    ''' </summary>
    Public Sub InstrOrderListReadFromAuto(ByVal iolAuto As Double, ByRef iolR As InstrOrderListRecord)
        Dim SQL As String = ""
        Dim dt As DataTable = Nothing

        InstrOrderListRecordClear(iolR)
        Try
            SQL = " SELECT * FROM instrorderlist "
            SQL = SQL & " WHERE iol_auto = " & iolAuto & " "

            SQL = SQL & " AND iol_dc <> '1' "

            dt = My_SELECT(myCon, SQL, WSREC.DBDir)
        Catch
            ErrLog2(SQL)
            Exit Sub
        End Try

        If dt.Rows.Count > 0 Then
            InstrOrderListReadFromRs(dt.Rows(0), iolR)
        End If

        dt = Nothing

    End Sub

    Public Sub InstrOrderListReadFromRs(ByVal dR As DataRow, ByRef iolR As InstrOrderListRecord)
        With dR
            iolR.Auto = .Item("iol_auto")
            iolR.ioAuto = .Item("iol_ioauto")
            iolR.Dup = .Item("iol_dup")
            iolR.Ymd = Trim(.Item("iol_ymd") & "")
            iolR.Lymd = Trim(.Item("iol_lymd") & "")
            ' An iol_lymd that is not a valid yyyyMMdd date is treated as open-ended. A blank
            ' value becomes Val 0, formatted "0000-00-00", which IsDate rejects, so Lymd becomes
            ' "99991231".
            If IsDate(Format(Val(iolR.Lymd), "0000-00-00")) = False Then
                iolR.Lymd = "99991231"
            End If
            iolR.Center = Trim(.Item("iol_center") & "")
            iolR.CenterName = Trim(.Item("iol_centername") & "")
            iolR.Chk = Trim(.Item("iol_chk") & "")
            iolR.Base = Trim(.Item("iol_base") & "")
            iolR.baseName = Trim(.Item("iol_basename") & "")
            iolR.baseEtc = Trim(.Item("iol_baseetc") & "")
            iolR.etcName = Trim(.Item("iol_etcname") & "")
            iolR.Ilto = .Item("iol_ilto")
            iolR.Chamgo = Trim(.Item("iol_chamgo") & "")
            iolR.Dc = Trim(.Item("iol_dc") & "")
            iolR.inDate = Trim(.Item("iol_indate") & "")
            iolR.Update = Trim(.Item("iol_update") & "")
            iolR.dcDate = Trim(.Item("iol_dcdate") & "")
            iolR.inUser = Trim(.Item("iol_inuser") & "")
            iolR.upUser = Trim(.Item("iol_upuser") & "")
            iolR.dcUser = Trim(.Item("iol_dcuser") & "")
            iolR.inCert = Trim(.Item("iol_incert") & "")
            iolR.upCert = Trim(.Item("iol_upcert") & "")
            iolR.dcCert = Trim(.Item("iol_dccert") & "")
            iolR.Etc1 = Trim(.Item("iol_etc1") & "")
            iolR.Etc2 = Trim(.Item("iol_etc2") & "")
            iolR.Etc3 = Trim(.Item("iol_etc3") & "")
            iolR.Etc4 = Trim(.Item("iol_etc4") & "")
            iolR.Etc5 = Trim(.Item("iol_etc5") & "")

        End With
    End Sub

    ''' <summary>
    ''' Returns kt_myung where the first two characters of kt_code equal ktGubun and characters 3
    ''' and 4 equal ktCode. The code itself comes back when nothing matches or the query fails.
    ''' </summary>
    Public Function ktNameSeek(ByVal ktGubun As String, ByVal ktCode As String) As String
        Dim dt As DataTable = Nothing
        Dim SQL As String = ""

        Try
            SQL = " SELECT kt_myung FROM kt "
            SQL = SQL & " WHERE LEFT(kt_code, 2) = '" & ktGubun & "' "
            SQL = SQL & " AND MID(kt_code, 3, 2) = '" & ktCode & "' "
            dt = My_SELECT(myCon, SQL, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(SQL)
            Return ktCode
        End Try

        If dt.Rows.Count = 0 Then
            Return ktCode
        End If

        ktNameSeek = Trim(dt.Rows(0).Item("kt_myung") & "")

        dt = Nothing

    End Function

    ''' <summary>
    ''' Prefers ys_etc6 of the ys row for the code. If that is blank, or the code is unknown, it
    ''' falls back to sebuGubunSeek on bCode. A query error returns "" without trying the fallback.
    ''' </summary>
    Public Function jCodeSeek(ByVal ysCode As String, ByVal bCode As String) As String
        Dim dt As DataTable = Nothing
        Dim SQL As String = ""
        Dim jCode As String = ""

        Try
            SQL = " SELECT * FROM ys "
            SQL = SQL & " WHERE ys_code = '" & ysCode & "' "
            dt = My_SELECT(myCon, SQL, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(SQL)
            Return ""
        End Try

        If dt.Rows.Count = 0 Then
            jCode = ""
        Else
            jCode = Trim(dt.Rows(0).Item("ys_etc6") & "")
        End If

        dt = Nothing

        If Trim(jCode) = "" Then
            jCode = sebuGubunSeek(bCode)
        End If

        jCodeSeek = jCode

    End Function

    ''' <summary>
    ''' Ends every order of the chart that spans Lymd, meaning it started on or before Lymd and ends
    ''' after it, by setting io_lymd to Lymd. It then trims the order's lines the same way and
    ''' cancels their schedules dated after Lymd without messages. Returns False when no order
    ''' qualifies or the user answers No, and True once orders are processed.
    ''' </summary>
    Public Function instrOrderEnding(ByVal Chart As String, ByVal Lymd As String, Optional ByVal TewonTrue As Boolean = False,
                                     Optional ByVal nonMsgShow As Boolean = False) As Boolean
        Dim SQL As String = ""
        Dim dt As DataTable = Nothing
        Dim ioR As InstrOrderRecord

        Try
            SQL = " SELECT * FROM instrorder "
            SQL = SQL & " WHERE io_chart = '" & Chart & "' "
            SQL = SQL & " AND io_ymd <= '" & Lymd & "' "
            SQL = SQL & " AND io_lymd > '" & Lymd & "' "
            dt = My_SELECT(myCon, SQL, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(SQL)
            Return False
        End Try

        If dt.Rows.Count = 0 Then
            dt = Nothing
            Return False
        Else
            ' The confirmation appears only when TewonTrue is set and nonMsgShow is not; otherwise
            ' processing goes ahead without asking.
            If TewonTrue Then            ' 퇴원처리 
                If Not nonMsgShow Then
                    If Msg(" 퇴원환자의 퇴원일이후 물리치료 지시오더,스케줄자료를 삭제하시겠습니까?" & vbCrLf _
                           & " 보험유형이 변경되어 퇴원등록하는 경우는 삭제하지 마십시요.!!", MessageBoxButtons.YesNo, 2, "") = DialogResult.No Then
                        dt = Nothing
                        Return False
                    End If
                End If
            End If
            instrOrderEnding = True
            For Each iRow As DataRow In dt.Rows

                ' ioR is cleared and re-read for each row, so nothing carries over between orders.
                ' Its upCert is written back as read.
                InstrOrderRecordClear(ioR)
                InstrOrderReadFromRs(iRow, ioR)

                'instrorder Updating
                Try
                    SQL = " UPDATE instrorder SET "
                    SQL = SQL & " io_lymd = '" & Lymd & "', "
                    SQL = SQL & " io_update = DATE_FORMAT(now(),'%Y%m%d%H%i%s'), "
                    SQL = SQL & " io_upuser = '" & mUsrR.ID & "', "
                    SQL = SQL & " io_upcert = '" & ioR.upCert & "' "
                    SQL = SQL & " WHERE io_auto = " & ioR.Auto & " "
                    My_EXECUTE(myCon, SQL, WSREC.DBDir)
                Catch
                    ErrLog2(SQL)
                    Exit Function
                End Try

                instrOrderListEnding(ioR, Lymd)                               ' 해당오더의 하위항목 상병코드항목 Updating
            Next
        End If

        dt = Nothing

    End Function


    ''' <summary>
    ''' Per-line counterpart of instrOrderEnding: lines of the order that span Lymd get iol_lymd =
    ''' Lymd. PtScheduleDeleteFromIolAuto then cancels that line's schedules dated strictly after
    ''' Lymd, keeping those on Lymd itself.
    ''' </summary>
    Private Function instrOrderListEnding(ByVal ioR As InstrOrderRecord, ByVal Lymd As String) As Boolean
        Dim SQL As String = ""
        Dim dt As DataTable = Nothing
        Dim iolR As InstrOrderListRecord

        Try
            SQL = " SELECT * FROM instrorderlist "
            SQL = SQL & " WHERE iol_ioauto = " & ioR.Auto & " "
            SQL = SQL & " AND iol_ymd <= '" & Lymd & "' "
            SQL = SQL & " AND iol_lymd > '" & Lymd & "' "
            dt = My_SELECT(myCon, SQL, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(SQL)
            Return False
        End Try

        If dt.Rows.Count = 0 Then
            dt = Nothing
            Return False
        Else
            instrOrderListEnding = True
            For Each iRow As DataRow In dt.Rows

                InstrOrderListRecordClear(iolR)
                InstrOrderListReadFromRs(iRow, iolR)

                'instrOrderList Updating
                Try
                    SQL = " UPDATE instrorderlist SET "
                    SQL = SQL & " iol_lymd = '" & Lymd & "', "
                    SQL = SQL & " iol_update = DATE_FORMAT(now(),'%Y%m%d%H%i%s'), "
                    SQL = SQL & " iol_upuser = '" & mUsrR.ID & "', "
                    SQL = SQL & " iol_upcert = '" & iolR.upCert & "' "
                    SQL = SQL & " WHERE iol_auto = " & iolR.Auto & " "
                    My_EXECUTE(myCon, SQL, WSREC.DBDir)
                Catch
                    ErrLog2(SQL)
                    Exit Function
                End Try

                '물리치료스케줄 삭제
                PtScheduleDeleteFromIolAuto(iolR.Auto, ioR.Chart, Lymd, True)

            Next
            dt = Nothing
        End If

    End Function

    ''' <summary>
    ''' Builds a gdRecord from a row whose query may have selected only some columns; missing
    ''' columns read as Nothing, which gives "" for text fields. bsCode prefers a column named
    ''' "bscode" and falls back to gd_bscode when that column is absent or blank.
    ''' </summary>
    Friend Function GdReadFromDR(ByVal dRc As DataRow) As gdRecord
        Dim ReadColumn = Function(Str As String)
                             If dRc.Table.Columns.Contains(Str) Then
                                 Return dRc(Str)
                             Else
                                 Return Nothing
                             End If
                         End Function

        GdReadFromDR.Auto = ReadColumn("gd_auto")
        GdReadFromDR.jrAuto = ReadColumn("gd_jrauto")
        GdReadFromDR.Saup = Trim(ReadColumn("gd_saup") & "")
        GdReadFromDR.Chart = Trim(ReadColumn("gd_chart") & "")
        GdReadFromDR.Yuhyung = Trim(ReadColumn("gd_yuhyung") & "")
        GdReadFromDR.Weibgu = Trim(ReadColumn("gd_weibgu") & "")
        GdReadFromDR.Jinchal = Trim(ReadColumn("gd_jinchal") & "")
        GdReadFromDR.Time = Trim(ReadColumn("gd_time") & "")
        GdReadFromDR.Chamgo = Trim(ReadColumn("gd_chamgo") & "")
        GdReadFromDR.Chk = Trim(ReadColumn("gd_chk") & "")
        GdReadFromDR.Ymd = Trim(ReadColumn("gd_ymd") & "")
        GdReadFromDR.Gubun = Trim(ReadColumn("gd_gubun") & "")
        GdReadFromDR.sebuGubun = Trim(ReadColumn("gd_sebugubun") & "")
        GdReadFromDR.Username = Trim(ReadColumn("gd_username") & "")
        GdReadFromDR.Suname = Trim(ReadColumn("gd_suname") & "")
        GdReadFromDR.birthDay = Trim(ReadColumn("gd_birthday") & "")
        GdReadFromDR.Sex = Trim(ReadColumn("gd_sex") & "")
        GdReadFromDR.Nai = Trim(ReadColumn("gd_nai") & "")
        GdReadFromDR.bsCode = Trim(ReadColumn("bscode") & "")
        If GdReadFromDR.bsCode = "" Then
            GdReadFromDR.bsCode = Trim(ReadColumn("gd_bscode") & "")
        End If
        GdReadFromDR.erChk = Trim(ReadColumn("gd_erchk") & "")
        GdReadFromDR.spChk = Trim(ReadColumn("gd_spchk") & "")
        GdReadFromDR.snChk = Trim(ReadColumn("gd_snchk") & "")
        GdReadFromDR.teChk = Trim(ReadColumn("gd_techk") & "")
        GdReadFromDR.jupChk = Trim(ReadColumn("gd_jupchk") & "")
        GdReadFromDR.okChk = Trim(ReadColumn("gd_okchk") & "")
        GdReadFromDR.Jupymd = Trim(ReadColumn("gd_jupymd") & "")
    End Function

    ''' <summary>
    ''' Reads jy_gu from the monthly table named "jy" plus the first six characters of Ymd, the year
    ''' and month of a yyyyMMdd date. The database is the site's MisDir or JinryoDir, chosen by
    ''' tHanbang. jyAuto 0 finds the row by its key fields and ysCode, otherwise by jy_auto; no row
    ''' or an error gives "".
    ''' </summary>
    Friend Function jyGuSeek(ByVal Saup As String, ByVal Ymd As String, ByVal jyAuto As Double,
                                Optional ByVal ysCode As String = "", Optional ByVal Chart As String = "",
                                Optional ByVal Yuhyung As String = "", Optional ByVal Jinchal As String = "",
                                Optional ByVal Weibgu As String = "", Optional ByVal tHanbang As Boolean = False) As String
        Dim dir As String = ""
        Dim jyTbl As String = ""
        Dim dt As DataTable = Nothing
        Dim sQuery As String = ""

        If tHanbang Then
            dir = WSREC.MisDir & Saup
        Else
            dir = WSREC.JinryoDir & Saup
        End If

        jyTbl = "jy" & Left(Ymd, 6)

        Try
            If jyAuto = 0 Then
                sQuery = " SELECT jy_gu FROM " & jyTbl & " "
                sQuery = sQuery & " WHERE jy_saup = '" & Saup & "' "
                sQuery = sQuery & " AND jy_chart = '" & Chart & "' "
                sQuery = sQuery & " AND jy_yuhyung = '" & Yuhyung & "' "
                sQuery = sQuery & " AND jy_jinchal = '" & Jinchal & "' "
                sQuery = sQuery & " AND jy_ymd = '" & Ymd & "' "
                sQuery = sQuery & " AND jy_weibgu = '" & Weibgu & "' "
                sQuery = sQuery & " AND jy_yscode = '" & ysCode & "' "
                sQuery = sQuery & " AND jy_dc <> '1' "

                dt = My_SELECT(myCon, sQuery, dir)

                If dt.Rows.Count < 1 Then
                    dt = Nothing
                    jyGuSeek = ""
                    Exit Function
                Else
                    jyGuSeek = Trim(dt.Rows(0)("jy_gu") & "")
                End If

                dt = Nothing
            Else
                sQuery = " SELECT jy_gu FROM " & jyTbl & " "
                sQuery = sQuery & " WHERE jy_auto = " & jyAuto & " "

                dt = My_SELECT(myCon, sQuery, dir)

                If dt.Rows.Count < 1 Then
                    dt = Nothing
                    jyGuSeek = ""
                    Exit Function
                Else
                    jyGuSeek = Trim(dt.Rows(0)("jy_gu") & "")
                End If

                dt = Nothing
            End If
        Catch ex As Exception
            ErrLog2(sQuery)
            jyGuSeek = ""
        End Try

    End Function

    ''' <summary>
    ''' Returns a code's unit price for a date and Yuhyung. jkDangaSeek supplies the stored price
    ''' plus the Yakgu and notJumsu flags, and getJumdanga supplies the point unit price.
    ''' </summary>
    Friend Function codeDangaSeek(ByVal Saup As String, ByVal Ymd As String, ByVal Yuhyung As String, ByVal ysCode As String, ByVal Gu As String,
                                     Optional ByVal tHanbang As Boolean = False) As Double
        ' clsCalculate is created by reflection from cspCalculate.dll and held as an Object, so
        ' jumsuDangGaesan is a late-bound call resolved at run time.
        Dim oJumsu As Object = DllReflection("cspCalculate.dll", "clsCalculate")


        Dim yCode As String = ""
        Dim jkDanga As Double = 0

        Dim notJumsu As String = ""
        Dim Yakgu As String = ""

        Dim jumsuDanga As Double = 0

        yCode = modEMRYakGuk.yCodeSeek(ysCode, Ymd)
        jkDanga = jkDangaSeek(ysCode, yCode, Ymd, Yuhyung, Gu, 0, notJumsu, , tHanbang, Yakgu)
        jumsuDanga = clsCalcModule.getJumdanga(Saup, Ymd, Yuhyung, , tHanbang)

        ' Yakgu "1" or "2" with notJumsu "1" is passed through RoundD, while other notJumsu values
        ' are converted with the point unit price. Any other Yakgu, including "" when no price row
        ' exists, goes through RoundD with 0 and False.
        If Trim(Yakgu) = "1" Or Trim(Yakgu) = "2" Then
            If Trim(notJumsu) = "1" Then
                jkDanga = RoundD(jkDanga, 1, True, "")
            Else
                jkDanga = oJumsu.jumsuDangGaesan(Ymd, jkDanga, jumsuDanga)
            End If
        Else
            jkDanga = RoundD(jkDanga, 0, False, "")
        End If

        oJumsu = Nothing

        codeDangaSeek = jkDanga

    End Function

    ''' <summary>
    ''' Reads the price row with the latest jk_ymd on or before Ymd for the code and yCode, from
    ''' ys/jk or, when tHanbang is set, hys/hjk. Yuhyung "06" takes jk_ildanga and "07" jk_jbdanga.
    ''' Other Yuhyung values choose by Gu: "2" takes jk_ildanga, "8" and "9" give zero, and anything
    ''' else takes jk_bodanga. A non-numeric price gives 0.
    ''' </summary>
    Public Function jkDangaSeek(ByVal ysCode As String, ByVal yCode As String, ByVal Ymd As String, ByVal Yuhyung As String,
                            ByVal Gu As String, ByVal jyDanga As Double, Optional ByRef notJumsu As String = "",
                            Optional ByRef ysMyung As String = "", Optional ByVal tHanbang As Boolean = False,
                            Optional ByRef Yakgu As String = "") As Double
        Dim dt As DataTable = Nothing
        Dim SQL As String = ""
        Dim jkDanga As Double

        Dim ys As String = "ys"
        Dim jk As String = "jk"

        If tHanbang Then
            ys = "hys"
            jk = "hjk"
        End If

        Try
            SQL = " SELECT ys_yakgu, ys_etc4, jk_bodanga, jk_jbdanga, jk_ildanga, jk_kormyung, jk_engmyung FROM " & ys & ", " & jk & " "
            SQL = SQL & " WHERE ys_code = jk_code "
            SQL = SQL & " AND jk_code = '" & ysCode & "' "
            SQL = SQL & " AND jk_ycode = '" & yCode & "' "
            SQL = SQL & " AND jk_ymd <= '" & Ymd & "' "
            SQL = SQL & " ORDER BY jk_ymd DESC "
            dt = My_SELECT(myCon, SQL, WSREC.DBDir)
            If dt.Rows.Count = 0 Then
                ' With no price row, the caller's jyDanga is kept and the flags are reset, so
                ' codeDangaSeek takes its plain RoundD branch. An exception also returns jyDanga.
                jkDanga = jyDanga
                notJumsu = "0"
                ysMyung = ""
                Yakgu = ""
            Else
                jkDanga = 0
                Select Case Trim(Yuhyung)
                    Case "06"
                        If IsNumeric(Trim(dt.Rows(0)("jk_ildanga") & "")) Then
                            jkDanga = CDec(Trim(dt.Rows(0)("jk_ildanga") & ""))
                        End If
                    Case "07"
                        If IsNumeric(Trim(dt.Rows(0)("jk_jbdanga") & "")) Then
                            jkDanga = CDec(Trim(dt.Rows(0)("jk_jbdanga") & ""))
                        End If
                    Case Else
                        Select Case Trim(Gu)
                            Case "2" '/*코드*/
                                If IsNumeric(Trim(dt.Rows(0)("jk_ildanga") & "")) Then
                                    jkDanga = CDec(Trim(dt.Rows(0)("jk_ildanga") & ""))
                                End If
                            Case "8", "9" '/*약품*/
                                jkDanga = 0
                            Case Else
                                If IsNumeric(Trim(dt.Rows(0)("jk_bodanga") & "")) Then
                                    jkDanga = CDec(Trim(dt.Rows(0)("jk_bodanga") & ""))
                                End If
                        End Select
                End Select
                ' The name prefers jk_engmyung and falls back to jk_kormyung when that is blank.
                ' Yakgu and notJumsu come from the ys side of the join.
                notJumsu = Trim(dt.Rows(0)("ys_etc4") & "")
                ysMyung = Trim(dt.Rows(0)("jk_engmyung") & "")
                If Trim(ysMyung) = "" Then
                    ysMyung = Trim(dt.Rows(0)("jk_kormyung") & "")
                End If
                Yakgu = Trim(dt.Rows(0)("ys_yakgu") & "")
            End If
            dt = Nothing

            jkDangaSeek = jkDanga
        Catch ex As Exception
            ErrLog2(ex.Message)
            Return jyDanga
        End Try

    End Function

End Module
