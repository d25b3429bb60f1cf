' Helpers for the outside-lab form that look up, read and insert chart (ch) and lab (la) rows in
' the MySQL database through myCon, check test codes against the kgs table, and pull external
' results from a SQL Server view. Each lookup builds its SQL as text, escapes string values with
' SqlText, runs it through My_SELECT or My_EXECUTE, and on failure logs the SQL with ErrLog2 and
' returns 0 instead of throwing. chTableInsert depends on an order of calls: chMaxDupSeek chooses
' the next ch_dup, and after the insert chAutoSeek reads back the server-assigned ch_auto by that
' same key. The download routine turns each external result row into an outLabRecord and passes it
' to TestOutLabSave, while bizSubToType parses one delimited result line into a new code-list
' record.
Imports cspModCommon.modCommon
Imports cspModCommon

Imports DevExpress.XtraEditors
Imports VB = Microsoft.VisualBasic
Imports DevComponents.DotNetBar.SuperGrid
Imports DevComponents.DotNetBar
Imports cspModels.DB_Table
Imports cspModels
Imports cspModComRecord
Imports CefSharp
Imports CefSharp.WinForms
Imports System.Runtime.Serialization.Json
Imports System.ServiceModel
Imports System.Data.SqlClient
Imports System.Security.Policy

Imports System.Runtime.Caching

Partial Public Class FrmOutLab
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Strips the "&lt;/Sub&gt;" marker, splits on "|||" and needs at least 18 fields (indexes 0 to
    ''' 17). Blank or short input returns False and leaves bclR untouched. For example, 17 parts
    ''' give UBound 16 and are rejected, while 18 or more are accepted and anything past index 17 is
    ''' ignored.
    ''' </summary>
    Private Function bizSubToType(ByVal listR As String, ByVal bllR As modOutLabBizment.bizLabListRecord, ByRef bclR() As modOutLabBizment.bizCodeListRecord, ByVal Ymd As String) As Boolean
        Dim L1R As Long
        Dim iList() As String

        listR = Replace(listR, "</Sub>", "")

        bizSubToType = False

        If Trim(listR) = "" Then
            Exit Function
        End If

        iList = Split(listR, "|||")

        If UBound(iList) < 17 Then
            Exit Function
        End If

        ' bclR must already be dimensioned, because UBound is read from it. If the UBound is 2,
        ' the new slot is 3, and ReDim Preserve keeps elements 0 to 2.
        L1R = UBound(bclR) + 1

        ReDim Preserve bclR(L1R)

        ' The identity fields come from the parent lab-list record, and the 18 split fields are
        ' copied by position, so the field order in the source line is fixed.
        With bclR(L1R)
            .ChartId = bllR.ChartId
            .hosNum = bllR.hosNum
            .ChartNumber = bllR.ChartNumber
            .WardNumber = bllR.WardNumber
            .OrderNumber = bllR.OrderNumber

            .sCodeSeq = iList(0)
            .bzCode = iList(1)
            .sbzCode = iList(2)

            .ocsCode = iList(3)
            .socsCode = iList(4)
            .ocsName = iList(5)
            .cMake = iList(6)
            .rResult = iList(7)
            .urlType = iList(8)

            .modDate = iList(9)
            .regCode = iList(10)
            .resultDate = iList(11)
            .valData = iList(12)
            .tfData = iList(13)
            .desData = iList(14)
            .refData = iList(15)
            .Remark = iList(16)
            .urlData = iList(17)
        End With
        bizSubToType = True
    End Function

    ''' <summary>
    ''' Nothing becomes an empty string. Other values pass through MySqlHelper.EscapeString so they
    ''' can sit inside the single-quoted literals that the query builders below concatenate.
    ''' </summary>
    Private Shared Function SqlText(ByVal value As String) As String
        If value Is Nothing Then Return ""
        Return MySql.Data.MySqlClient.MySqlHelper.EscapeString(value)
    End Function

    ''' <summary>
    ''' Turns the search, download, print and setup buttons on or off together.
    ''' </summary>
    Private Sub buttonEnabled(ByVal nEnabled As Boolean)
        cmdSearch.Enabled = nEnabled
        cmdDownLoad.Enabled = nEnabled
        cmdPrint.Enabled = nEnabled
        cmdSetup.Enabled = nEnabled
    End Sub

    ''' <summary>
    ''' Returns ch_auto from the first returned '03' chart row for this gdAuto, jyAuto, chart and
    ''' date, skipping rows with ch_dc = '1'. When notSubCode is False the row must match subCode.
    ''' Otherwise only rows with ch_dup of 1 or less qualify.
    ''' </summary>
    Private Function chAutoSavedSeek(ByVal chTbl As String, ByVal chR As modComRecord.chRecord, ByVal notSubCode As Boolean, Optional ByVal subCode As String = "") As Double
        Dim sSql As String = ""
        Dim Temp_Table As DataTable = Nothing

        Try
            sSql = " Select * FROM " & chTbl & " "
            sSql = sSql & " WHERE ch_gdauto = " & chR.gdAuto & " "
            sSql = sSql & " And ch_jyauto = " & chR.jyAuto & " "
            sSql = sSql & " And ch_chart = '" & SqlText(chR.Chart) & "' "
            sSql = sSql & " AND ch_ymd = '" & SqlText(chR.Ymd) & "' "
            sSql = sSql & " AND ch_gubun = '03' "
            If Not notSubCode Then
                sSql = sSql & " AND ch_subcode = '" & SqlText(subCode) & "' "
            Else
                sSql = sSql & " AND ch_dup <= 1 "
            End If
            sSql = sSql & " AND ch_dc <> '1' "

            Temp_Table = My_SELECT(myCon, sSql, WSREC.DBDir)

        Catch ex As Exception
            ' A failed query is logged with its SQL and reported as 0, the same value as "no row
            ' found", so callers cannot tell the two cases apart.
            ErrLog2(sSql, True)
            chAutoSavedSeek = 0
            Exit Function
        End Try

        If Temp_Table.Rows.Count = 0 Then
            chAutoSavedSeek = 0
        Else
            chAutoSavedSeek = Temp_Table.Rows(0).Item("ch_auto")
        End If
        Temp_Table = Nothing
    End Function


    ''' <summary>
    ''' Looks up a chart row by gdAuto, chart, date, Dup1 and Dup with no ch_dc filter.
    ''' chTableInsert uses it to recover the ch_auto of the row it has just written.
    ''' </summary>
    Private Function chAutoSeek(ByVal chTbl As String, ByVal chR As modComRecord.chRecord) As Double
        Dim sSql As String = ""
        Dim Temp_Table As DataTable = Nothing

        Try
            sSql = " SELECT ch_auto FROM " & chTbl & " "
            sSql = sSql & " WHERE ch_gdauto = " & chR.gdAuto & " "
            sSql = sSql & " AND ch_chart = '" & SqlText(chR.Chart) & "' "
            sSql = sSql & " AND ch_ymd = '" & SqlText(chR.Ymd) & "' "
            sSql = sSql & " AND ch_dup1 = " & chR.Dup1 & " "
            sSql = sSql & " AND ch_dup = " & chR.Dup & " "

            Temp_Table = My_SELECT(myCon, sSql, WSREC.DBDir)

        Catch ex As Exception
            ErrLog2(sSql, True)
            chAutoSeek = 0
            Exit Function
        End Try

        If Temp_Table.Rows.Count = 0 Then
            chAutoSeek = 0
        Else
            chAutoSeek = Temp_Table.Rows(0).Item("ch_auto")
        End If
        Temp_Table = Nothing
    End Function

    ''' <summary>
    ''' Reads la_chauto for one la_auto. The row is accepted only when characters 21 to 28 of la_key
    ''' (MySQL MID is 1-based) equal Ymd and la_dc is not '1'. Otherwise the result is 0.
    ''' </summary>
    Private Function chAutoSeekFromLa(ByVal laTbl As String, ByVal gdAuto As Double, ByVal laAuto As Double, ByVal Chart As String, ByVal Ymd As String) As Double
        Dim sSql As String = ""
        Dim Temp_Table As DataTable = Nothing

        Try
            sSql = " SELECT la_chauto FROM " & laTbl & " "
            sSql = sSql & " WHERE la_auto = " & laAuto
            sSql = sSql & " AND MID(la_key, 21, 8) = '" & SqlText(Ymd) & "' "
            sSql = sSql & " AND la_dc <> '1' "

            Temp_Table = My_SELECT(myCon, sSql, WSREC.DBDir)

        Catch ex As Exception
            ErrLog2(sSql, True)
            chAutoSeekFromLa = 0
            Exit Function
        End Try

        If Temp_Table.Rows.Count = 0 Then
            chAutoSeekFromLa = 0
        Else
            chAutoSeekFromLa = Temp_Table.Rows(0).Item("la_chauto")
        End If
        Temp_Table = Nothing
    End Function


    ''' <summary>
    ''' Returns the next free ch_dup for the key gdAuto, chart, date and Dup1. The IFNULL over MAX
    ''' always yields one row, so a key with no rows gives 0 + 1 = 1, and existing dups 1 and 2 give
    ''' 3. A failed query returns 0.
    ''' </summary>
    Private Function chMaxDupSeek(ByVal chTbl As String, ByVal chR As modComRecord.chRecord) As Long
        Dim sSql As String = ""
        Dim Temp_Table As DataTable = Nothing

        Try
            sSql = " SELECT IFNULL(MAX(ch_dup), 0) AS maxdup FROM " & chTbl & " "
            sSql = sSql & " WHERE ch_gdauto = " & chR.gdAuto & " "
            sSql = sSql & " AND ch_chart = '" & SqlText(chR.Chart) & "' "
            sSql = sSql & " AND ch_ymd = '" & SqlText(chR.Ymd) & "' "
            sSql = sSql & " AND ch_dup1 = " & chR.Dup1 & " "
            sSql = sSql & " AND ch_dc <> '1' "

            Temp_Table = My_SELECT(myCon, sSql, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(sSql, True)
            chMaxDupSeek = 0
            Exit Function
        End Try

        If Temp_Table.Rows.Count = 0 Then
            chMaxDupSeek = 0
        Else
            chMaxDupSeek = Temp_Table.Rows(0).Item("maxdup") + 1
        End If
        Temp_Table = Nothing
    End Function

    ''' <summary>
    ''' Starts from a cleared record, so a caller receives blank fields when no '03' row matches the
    ''' ch_auto, date and chart. This method has no Try block, so any exception from My_SELECT
    ''' reaches the caller.
    ''' </summary>
    Private Function chRead(ByVal olR As modOutLab.outLabRecord, ByVal chTbl As String) As modComRecord.chRecord
        Dim chR As modComRecord.chRecord = New modComRecord.chRecord
        Dim sSql As String
        Dim tmpTable As DataTable
        Call chRecordClear(chR)

        sSql = vbCrLf & "SELECT * FROM " & chTbl & " " & vbCrLf
        sSql = sSql & "WHERE ch_auto = " & olR.chAuto & vbCrLf
        sSql = sSql & "AND ch_ymd = '" & SqlText(olR.Ymd) & "'" & vbCrLf
        sSql = sSql & "AND ch_chart = '" & SqlText(olR.Chart) & "' " & vbCrLf
        sSql = sSql & "AND ch_gubun = '03' " & vbCrLf
        sSql = sSql & "AND ch_dc <> '1' "
        tmpTable = My_SELECT(myCon, sSql, WSREC.DBDir)

        If tmpTable.Rows.Count > 0 Then
            chR = chReadFromRs(tmpTable.Rows(0))
        End If

        tmpTable.Dispose()

        tmpTable = Nothing
        chRead = chR
    End Function

    ''' <summary>
    ''' Inserts a new chart row and returns its ch_auto, or 0 if the insert fails. Dup is chosen
    ''' before the insert so that the new row is the only one carrying that dup under its key. For
    ''' example, if chMaxDupSeek returns 3, the row is written with ch_dup 3 and chAutoSeek then
    ''' looks for dup 3.
    ''' </summary>
    Private Function chTableInsert(ByVal chTbl As String, ByVal olR As modOutLab.outLabRecord, ByVal chR As modComRecord.chRecord) As Double
        Dim sSql As String = ""

        chR.Auto = 0
        chR.Dup = chMaxDupSeek(chTbl, chR)

        ' The sub-code and its name are taken from the outside-lab record rather than the passed
        ' chart record, so gsCodeSeek should already have filled them on olR.
        chR.subCode = olR.subCode
        chR.subMyung = olR.subMyung

        Try
            sSql = " REPLACE INTO " & chTbl & " "
            sSql = sSql & " ( ch_auto, ch_gdauto, ch_jrauto, ch_jyauto, ch_saup, ch_weibgu, ch_chart, ch_yuhyung, ch_jinchal, ch_ymd, ch_gubun, ch_sebugubun, ch_jupymd, ch_dup1, ch_dup, "
            sSql = sSql & " ch_yscode, ch_chk, ch_myung, ch_ilto, ch_chongto, ch_haesu, ch_gumymd, ch_subcode, ch_submyung, ch_sutakchk, ch_jungsang, ch_values, ch_mcodegubun, ch_savechk, "
            sSql = sSql & " ch_yongbup, ch_chamgo, ch_username, ch_dc, ch_orderday, ch_orderchongto, ch_oilto, ch_ohaesu, ch_ochongto, ch_oyongbup, ch_osutak, ch_progress, ch_progressrtf, "
            sSql = sSql & " ch_indate, ch_acdate, ch_opdate, ch_acuser, ch_opuser, ch_acsign, ch_opsign, ch_accert, ch_opcert, ch_etc1, ch_etc2, ch_etc3, ch_etc4, ch_etc5, ch_etc6, "
            sSql = sSql & " ch_etc7, ch_etc8, ch_etc9, ch_etc10 ) "
            sSql = sSql & " VALUES ( "
            ' ch_auto is given as NULL so the server assigns it. Most other columns are fixed
            ' placeholders, and the current user ID is stored in ch_username and ch_acuser.
            sSql = sSql & " NULL, '" & chR.gdAuto & "', '" & chR.jrAuto & "', '" & chR.jyAuto & "', '" & chR.Saup & "', '" & chR.Weibgu & "', '" & SqlText(chR.Chart) & "', '" & chR.Yuhyung & "', '" & chR.Jinchal & "', "
            sSql = sSql & " '" & SqlText(chR.Ymd) & "', '" & chR.Gubun & "', '" & chR.SebuGubun & "', '" & SqlText(chR.JupYmd) & "', '" & chR.Dup1 & "', '" & chR.Dup & "', '" & SqlText(chR.ysCode) & "', '0', '" & SqlText(chR.Myung) & "', "
            sSql = sSql & " '" & chR.Ilto & "', '" & chR.Chongto & "', '" & chR.Haesu & "', '', '" & SqlText(chR.subCode) & "', '" & SqlText(chR.subMyung) & "', '" & chR.sutakChk & "', '" & SqlText(chR.Jungsang) & "', '', '', '0', '', "
            ' Both time columns receive the server's current time as 14-digit year-to-second text.
            sSql = sSql & " '', '" & LUsrR.ID & "', 0, '', 0, 0, 0, 0, '', 0, '', '', DATE_FORMAT(Now(), '%Y%m%d%H%i%s'), DATE_FORMAT(Now(), '%Y%m%d%H%i%s'), '', '" & LUsrR.ID & "', '', "
            sSql = sSql & " Null, Null, '', '', '', '', '', '', '', '', '', '', '', '' ) "
            My_EXECUTE(myCon, sSql, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(sSql, True)
            chTableInsert = 0
            Exit Function
        End Try
        ' The re-read uses the same gdAuto, chart, date, Dup1 and Dup that were just written. It
        ' can still return 0 if no row with that key is found.
        chR.Auto = chAutoSeek(chTbl, chR)
        chTableInsert = chR.Auto
    End Function

    ''' <summary>
    ''' Fills the combo with dp rows whose dp_gubun is '01' and whose dp_autoseek is 1 to 4, in code
    ''' order. Each item shows the code padded to 8 columns by LSet (for example "AB" becomes "AB"
    ''' followed by six spaces), then the name, and carries the code and yoyangkiho as its data. An
    ''' empty list shows a message, leaves the combo cleared and returns False.
    ''' </summary>
    Friend Shared Function DpComboSet(cmb As DevComponents.DotNetBar.Controls.ComboBoxEx) As Boolean
        Dim dList As List(Of DpModel)
        cmb.Items.Clear()
        dList = DpData.GetList("dp_code, dp_myung, dp_yoyangkiho", "AND dp_gubun = '01' AND dp_autoseek IN ( '1', '2', '3', '4' ) ORDER BY dp_code ASC")
        If dList.Count = 0 Then
            Msg("기초자료=>의뢰기관등록에서 검사결과조회여부를 등록하세요.!!", MessageBoxButtons.OK, 1, "")
            Return False
        End If
        For Each dR As DpModel In dList
            csCombo.ItemsAdd(cmb, $"{LSet(dR.code, 8)} {dR.myung}", {dR.code, dR.yoyangkiho})
        Next
        cmb.SelectedIndex = 0
        Return True
    End Function

    ''' <summary>
    ''' Updates olR in place from the kgs row for its test code. The row is matched by sub-code when
    ''' subSeek is True, otherwise by olR.Dup. A failed query leaves olR unchanged.
    ''' </summary>
    Private Sub gsCodeSeek(ByRef olR As modOutLab.outLabRecord, Optional ByVal subSeek As Boolean = False)
        Dim sSql As String = ""
        Dim Temp_Table As DataTable = Nothing

        Try
            sSql = " SELECT * FROM kgs "
            sSql = sSql & " WHERE gs_code = '" & SqlText(olR.ysCode) & "' "
            If subSeek Then
                sSql = sSql & " AND gs_subcode = '" & SqlText(olR.subCode) & "' "
            Else
                sSql = sSql & " AND gs_dup = " & olR.Dup & " "
            End If

            Temp_Table = My_SELECT(myCon, sSql, WSREC.DBDir)

        Catch ex As Exception
            ErrLog2(sSql, True)
            Exit Sub
        End Try

        ' With no matching row the record is flagged notSubCode and its reference fields are
        ' cleared. Jungsang and Danwi keep whatever values they already had.
        If Temp_Table.Rows.Count = 0 Then
            olR.notSubCode = True
            olR.subCode = ""
            olR.subMyung = ""
            olR.maleHigh = ""
            olR.maleLow = ""
            olR.femaleHigh = ""
            olR.femaleLow = ""
            olR.childHigh = ""
            olR.childLow = ""
            olR.sampleType = ""
            olR.Labs = ""
            olR.BarType = ""
            olR.StatCode = ""
            olR.equipNO = 0
            olR.EquipLink = 0
            olR.EquipComputer = ""
            olR.midCode = ""
            olR.normalRange = ""
        Else
            olR.notSubCode = False
            olR.subCode = Trim(Temp_Table.Rows(0).Item("gs_subcode") & "")
            olR.subMyung = Trim(Temp_Table.Rows(0).Item("gs_submyung") & "")
            ' Reference text and unit from kgs only fill blanks, so values already supplied with
            ' the outside result take precedence.
            If Trim(olR.Jungsang) = "" Then
                olR.Jungsang = Trim(Temp_Table.Rows(0).Item("gs_jungsang") & "")
            End If
            If Trim(olR.Danwi) = "" Then
                olR.Danwi = Trim(Temp_Table.Rows(0).Item("gs_danwi") & "")
            End If
            olR.maleHigh = Trim(Temp_Table.Rows(0).Item("gs_malehigh") & "")
            olR.maleLow = Trim(Temp_Table.Rows(0).Item("gs_malelow") & "")
            olR.femaleHigh = Trim(Temp_Table.Rows(0).Item("gs_femalehigh") & "")
            olR.femaleLow = Trim(Temp_Table.Rows(0).Item("gs_femalelow") & "")
            olR.childHigh = Trim(Temp_Table.Rows(0).Item("gs_childhigh") & "")
            olR.childLow = Trim(Temp_Table.Rows(0).Item("gs_childlow") & "")
            olR.sampleType = Trim(Temp_Table.Rows(0).Item("gs_sampletype") & "")
            olR.Labs = Trim(Temp_Table.Rows(0).Item("gs_labs") & "")
            olR.BarType = Trim(Temp_Table.Rows(0).Item("gs_bartype") & "")
            olR.StatCode = Trim(Temp_Table.Rows(0).Item("gs_statcode") & "")
            ' The equipment fields are reset on both branches, so this lookup never carries
            ' equipment settings forward.
            olR.equipNO = 0
            olR.EquipLink = 0
            olR.EquipComputer = ""
            olR.midCode = Trim(Temp_Table.Rows(0).Item("gs_midcode") & "")
            ' Joins the six bounds as low|high pairs for male, female and child. For example, male
            ' 3 to 7 with the rest blank gives "3|7||||".
            olR.normalRange = olR.maleLow & "|" & olR.maleHigh & "|" & olR.femaleLow & "|" & olR.femaleHigh & "|" & olR.childLow & "|" & olR.childHigh
        End If
        Temp_Table = Nothing
    End Sub

    ''' <summary>
    ''' Returns "0" when the test code is absent from kgs, "1" when it exists but not with this Dup,
    ''' and "2" when code and Dup both match. A failure in the first query returns "0" and a failure
    ''' in the second returns "1".
    ''' </summary>
    Private Function kgsCodeSeek(ByVal ysCode As String, ByVal Dup As Long) As String
        Dim sSql As String = ""
        Dim Temp_Table As DataTable = Nothing

        Try
            sSql = " SELECT * FROM kgs "
            sSql = sSql & " WHERE gs_code = '" & SqlText(ysCode) & "' "

            Temp_Table = My_SELECT(myCon, sSql, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(sSql, True)
            kgsCodeSeek = "0"
            Exit Function
        End Try

        If Temp_Table.Rows.Count = 0 Then
            Temp_Table = Nothing
            kgsCodeSeek = "0"
            Exit Function
        Else
            Temp_Table = Nothing
            Try
                sSql = " SELECT * FROM kgs "
                sSql = sSql & " WHERE gs_code = '" & SqlText(ysCode) & "' "
                sSql = sSql & " AND gs_dup = " & Dup & " "

                Temp_Table = My_SELECT(myCon, sSql, WSREC.DBDir)
            Catch ex As Exception
                ErrLog2(sSql, True)
                kgsCodeSeek = "1"
                Exit Function
            End Try

            If Temp_Table.Rows.Count = 0 Then
                kgsCodeSeek = "1"
            Else
                kgsCodeSeek = "2"
            End If
            Temp_Table = Nothing
        End If
    End Function

    ''' <summary>
    ''' Finds the lab row under chart row chR.Auto with this key and dup, ignoring rows with la_dc =
    ''' '1'. It returns 0 when nothing matches or the query fails.
    ''' </summary>
    Private Function laAutoSeek(ByVal laTbl As String, ByVal chR As modComRecord.chRecord, ByVal LaKey As String, ByVal Dup As Long) As Double
        Dim sSql As String = ""
        Dim Temp_Table As DataTable = Nothing

        Try
            sSql = " SELECT la_auto FROM " & laTbl & " "
            sSql = sSql & " WHERE la_gdauto = " & chR.gdAuto & " "
            sSql = sSql & " AND la_chauto = " & chR.Auto & " "
            sSql = sSql & " AND la_key = '" & SqlText(LaKey) & "' "
            sSql = sSql & " AND la_dup = " & Dup & " "
            sSql = sSql & " AND la_dc <> '1' "

            Temp_Table = My_SELECT(myCon, sSql, WSREC.DBDir)

        Catch ex As Exception
            ErrLog2(sSql, True)
            laAutoSeek = 0
            Exit Function
        End Try

        If Temp_Table.Rows.Count = 0 Then
            laAutoSeek = 0
        Else
            laAutoSeek = Temp_Table.Rows(0).Item("la_auto")
        End If
        Temp_Table = Nothing
    End Function


    ''' <summary>
    ''' Connects to the external lab's SQL Server database and reads its result view for one site
    ''' code and one test-end value equal to Ymd. Each usable row is converted into an outLabRecord
    ''' and saved through TestOutLabSave with uMethod.
    ''' </summary>
    Public Sub LabGenomicsDownloadFromDatabase(ByVal Ymd As String, ByVal sutakKiho As String, ByVal uURL As String, ByVal uSite As String, ByVal uID As String, ByVal uPassword As String, Optional uMethod As String = "")
        Dim sSql As String = ""
        Dim Temp_Table As DataTable = Nothing
        Dim outLabR As outLabRecord = New outLabRecord
        Dim sCon As SqlConnection = Nothing
        Dim tmpDb As String = ""

        tmpDb = "LC04_LABGE"
        If Not MSSQLConnection2(sCon, uURL, tmpDb, "<db-user>", "<db-password>") Then
            Msg("랩지노믹스 서버에 연결할 수 없습니다.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If


        sSql = " SELECT * FROM View_IxneNex_Result "
        ' Quotes are doubled here by hand because this query goes to SQL Server through
        ' MSSQL_SELECT, not through the MySQL escaping in SqlText.
        sSql = sSql & " WHERE CompCode = '" & Replace(uSite & "", "'", "''") & "' "
        sSql = sSql & " AND TestEndTime = '" & Replace(Ymd & "", "'", "''") & "' "

        Try
        Temp_Table = MSSQL_SELECT(sCon, sSql, tmpDb)

        If Temp_Table.Rows.Count > 0 Then
            For Each tmpRow As DataRow In Temp_Table.Rows
                ' The record is cleared for every row so that fields from the previous result
                ' cannot leak into the next one.
                Call outLabRecordClear(outLabR)

                ' Dashes are removed from the date columns, so a dash-separated date becomes a
                ' plain 8-digit value for comparison with the local date fields.
                outLabR.Ymd = Replace(GetStr(Trim(tmpRow("SampleGetTime") & ""), 0), "-", "")
                outLabR.JupYmd = Replace(Trim(tmpRow("LabRegDate") & ""), "-", "")
                outLabR.Chart = GetStr(Trim(tmpRow("chartno") & ""), 0)
                ' Only all-numeric chart numbers are reformatted with the eight-zero mask. Charts
                ' containing letters are kept as they are.
                If IsNumeric(outLabR.Chart) Then
                    outLabR.Chart = vbFormat(outLabR.Chart, "00000000")
                End If
                outLabR.Suname = GetStr(Trim(tmpRow("Name") & ""), 0)

                outLabR.ysCode = GetStr(Trim(tmpRow("TestCode") & ""), 0)
                outLabR.ysMyung = GetStr(Trim(tmpRow("TestName") & ""), 0)
                ' Val reads leading digits only, so "12A" gives 12 and an empty SNO gives 0.
                outLabR.chAuto = Val(Trim(tmpRow("SNO") & ""))

                ' The raw result goes to Values1 and the result text goes to Values, so both forms
                ' reach TestOutLabSave.
                outLabR.Values1 = GetStr(Trim(tmpRow("Resulte") & ""), 0)
                outLabR.Values = GetStr(Trim(tmpRow("ResultText") & ""), 0)
                outLabR.Danwi = GetStr(Trim(tmpRow("REF_Unit") & ""), 0)
                outLabR.Jungsang = GetStr(Trim(tmpRow("REF_TEXT") & ""), 0)
                outLabR.Endymd = Replace(GetStr(Trim(tmpRow("TestEndTime") & ""), 0), "-", "")
                outLabR.sutakKiho = Trim(sutakKiho)

                ' Rows are skipped when the date or chart is blank, or when the test code equals
                ' the fixed marker text the view uses for a missing code.
                If Trim(outLabR.Ymd) <> "" And Trim(outLabR.Chart) <> "" And Trim(outLabR.ysCode) <> "검사코드누락" Then
                    Call TestOutLabSave(outLabR, uMethod, "", "", "", "", "", "", "")
                End If
            Next

        End If
        Temp_Table = Nothing

        Finally
        ' This runs in the Finally block, so the connection is closed even when the query or a
        ' save throws. With no Catch, the exception still reaches the caller after the close.
        If sCon.State = ConnectionState.Open Then sCon.Close()
        End Try
        sCon = Nothing

    End Sub


End Class
