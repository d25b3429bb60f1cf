' Builds and reads the working tables behind the all-print form. TmpTableCreate drops and
' recreates a header table (_apTable) and a line table (_aplTable) in the "test" database. apRSet
' assembles a header record from a DataRow with gd_ columns plus lookups in other tables, and
' apAutoSeek finds the key of a stored header. apRecordRead reads one chart back: its header rows
' collapse into one record spanning the earliest and latest start dates, and its summed line items
' are appended to apR.aplR from index 1. The rePrint, dcGubun and ChgGubun flags widen or narrow
' which rows are read, and every query runs through My_SELECT or My_EXECUTE on the shared myCon
' connection.
Imports cspModCommon.modCommon
Imports MySql.Data.MySqlClient

Partial Public Class frmhEMRTangjeAllPrint
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' The handler fires on both checking and unchecking, so the print-all button is disabled while
    ''' optInFinished0 is selected and enabled again once it is cleared.
    ''' </summary>
    Private Sub optInFinished0_CheckedChanged(sender As Object, e As EventArgs) Handles optInFinished0.CheckedChanged
        If optInFinished0.Checked = True Then
            cmdAllREPrint.Enabled = False
        Else
            cmdAllREPrint.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Resets a header record so it can be refilled: its fields go back to defaults, Chk becomes
    ''' "0", and aplR becomes a single-element array. Slot 0 is a placeholder, because apRecordRead
    ''' appends line items from index 1, so a record with n items has aplR.Length = n + 1.
    ''' </summary>
    Public Sub apRecordClear(ByRef apR As apRecord)
        apR = Nothing
        apR.Chk = CStr(0)
        apR.aplR = Nothing
        ReDim Preserve apR.aplR(0)
    End Sub

    ''' <summary>
    ''' Clears apR, then loads one chart from the working tables into it. Returns False only when no
    ''' header row matches; a header with no matching line items still returns True, with only the
    ''' placeholder slot in aplR. dcGubun includes DC-flagged rows in both queries, rePrint includes
    ''' lines whose apl_chk is '1', and ChgGubun drops lines whose apl_gubun is '1'.
    ''' </summary>
    Private Function apRecordRead(Chart As String, ByRef apR As apRecord, rePrint As Boolean, dcGubun As Boolean, ChgGubun As Boolean) As Boolean
        Dim rtn As Boolean
        Dim SQL As String
        Dim dt As DataTable = Nothing
        Dim I As Integer
        Dim aplR As aplRecord

        aplR = Nothing

        apRecordClear(apR)

        ' Grouping by chart folds every header row of the chart into one result row. symd and eymd
        ' carry the earliest and latest ap_symd, while the other ap_ columns come from a single
        ' row of the group.
        SQL = " SELECT *, MIN(ap_symd) AS symd, MAX(ap_symd) AS eymd FROM " & _apTable & " "
        SQL = SQL & " WHERE ap_chart = '" & SqlText(Chart) & "' "
        If Not (dcGubun) Then
            SQL = SQL & " AND ap_dc = '0' "
        End If
        SQL = SQL & " GROUP BY ap_chart "
        SQL = SQL & " ORDER BY ap_symd ASC "

        dt = My_SELECT(myCon, SQL, "test")

        If dt.Rows.Count = 0 Then
            dt = Nothing
            Return False
        End If

        rtn = True

        apR.Auto = CDbl(dt.Rows(0).Item("ap_auto"))
        apR.Saup = Trim(dt.Rows(0).Item("ap_saup") & "")
        apR.Weibgu = Trim(dt.Rows(0).Item("ap_weibgu") & "")
        apR.Chart = Trim(dt.Rows(0).Item("ap_chart") & "")
        apR.Yuhyung = Trim(dt.Rows(0).Item("ap_yuhyung") & "")
        apR.Jinchal = Trim(dt.Rows(0).Item("ap_jinchal") & "")
        apR.sebuGubun = Trim(dt.Rows(0).Item("ap_sebugubun") & "")
        ' Symd and Eymd are read from the aggregate aliases, not from the row's own ap_symd and
        ' ap_eymd.
        apR.Symd = Trim(dt.Rows(0).Item("Symd") & "")
        apR.Eymd = Trim(dt.Rows(0).Item("Eymd") & "")
        apR.Chk = Trim(dt.Rows(0).Item("ap_chk") & "")
        apR.Suname = Trim(dt.Rows(0).Item("ap_suname") & "")
        apR.Jumin = Trim(dt.Rows(0).Item("ap_jumin") & "")
        apR.Sex = Trim(dt.Rows(0).Item("ap_sex") & "")
        apR.Nai = Trim(dt.Rows(0).Item("ap_nai") & "")
        apR.bsCode = Trim(dt.Rows(0).Item("ap_bscode") & "")
        apR.Post = Trim(dt.Rows(0).Item("ap_post") & "")
        apR.Juso = Trim(dt.Rows(0).Item("ap_juso") & "")
        apR.SkCode = Trim(dt.Rows(0).Item("ap_skcode") & "")
        apR.SkMyung = Trim(dt.Rows(0).Item("ap_skmyung") & "")
        apR.JinMyung = Trim(dt.Rows(0).Item("ap_jinmyung") & "")
        apR.Kwamok = Trim(dt.Rows(0).Item("ap_kwamok") & "")
        apR.Kwamyung = Trim(dt.Rows(0).Item("ap_kwamyung") & "")
        apR.USERNAME = Trim(dt.Rows(0).Item("ap_username") & "")
        apR.Dc = Trim(dt.Rows(0).Item("ap_dc") & "")
        dt = Nothing

        ' Lines that agree on drug code, gubun, daily amount, haesu, yongbup and dc flag collapse
        ' into one line with apl_chongto summed; for example, two rows with chongto 6 and 9 yield
        ' aplchongto 15.
        SQL = " SELECT apl_gubun, apl_yscode, apl_ysmyung, apl_ilto, apl_haesu, SUM(apl_chongto) AS aplchongto, apl_symd, apl_eymd, apl_chamgo, apl_hcode, apl_dc, apl_yongbup, apl_joje, apl_jyauto, apl_mcodegubun "
        SQL = SQL & " FROM " & _aplTable & " "
        SQL = SQL & " WHERE apl_chart = '" & SqlText(Chart) & "' "
        If Not (rePrint) Then
            SQL = SQL & " AND apl_chk <> '1' "
        End If
        If Not (dcGubun) Then
            SQL = SQL & " AND apl_dc = '0' "
        End If
        If ChgGubun Then SQL = SQL & " AND apl_gubun <>'1'  "
        SQL = SQL & " GROUP BY apl_yscode, apl_gubun, apl_ilto, apl_haesu, apl_yongbup, apl_dc  "
        SQL = SQL & " ORDER BY apl_hcode, apl_symd ASC, apl_apauto ASC "
        dt = My_SELECT(myCon, SQL, "test")

        If dt.Rows.Count > 0 Then
            For Each DR As DataRow In dt.Rows
                aplR.Gubun = Trim(DR.Item("apl_gubun") & "")
                aplR.ysCode = Trim(DR.Item("apl_yscode") & "")
                aplR.ysMyung = Trim(DR.Item("apl_ysmyung") & "")
                aplR.Ilto = CSng(DR.Item("apl_ilto"))
                aplR.Haesu = CInt(DR.Item("apl_haesu"))
                aplR.Chongto = CInt(DR.Item("aplchongto"))
                aplR.Symd = Trim(DR.Item("apl_symd") & "")
                aplR.Eymd = Trim(DR.Item("apl_eymd") & "")
                aplR.Yongbup = Trim(DR.Item("apl_yongbup") & "")
                ' For gubun "1" lines the note field takes apl_yongbup instead of apl_chamgo.
                If aplR.Gubun <> "1" Then
                    aplR.Chamgo = Trim(DR.Item("apl_chamgo") & "")
                Else
                    aplR.Chamgo = Trim(DR.Item("apl_yongbup") & "")
                End If

                aplR.hCode = Trim(DR.Item("apl_hcode") & "")

                aplR.tIlto = CStr(aplR.Ilto)
                ' The "###" format has no mandatory digits, so a Haesu or Chongto of zero becomes
                ' an empty string rather than "0".
                aplR.tHaesu = Format(aplR.Haesu, "###")
                aplR.tChongto = Format(aplR.Chongto, "###")
                ' Per-dose text starts as Ilto and is replaced by Ilto divided by Haesu, passed
                ' through Round with 2 places; for example, Ilto 3 and Haesu 2 give 1.5. With
                ' Haesu 0 or below, the division is skipped and Ilto stands.
                aplR.thToyak = CStr(aplR.Ilto)
                If aplR.Haesu > 0 Then
                    Dim Rno As Single = aplR.Ilto / aplR.Haesu
                    aplR.thToyak = CStr(Round(Rno, 2, False, ""))
                End If

                If Trim(DR.Item("apl_dc") & "") = "1" Then
                    aplR.Dc = "DC"
                Else
                    aplR.Dc = ""
                End If
                aplR.Joje = Trim(DR.Item("apl_joje") & "")
                aplR.MCodegubun = Trim(DR.Item("apl_mcodegubun") & "")
                I = I + 1
                ReDim Preserve apR.aplR(I)
                apR.aplR(I) = aplR
            Next
        End If
        dt = Nothing

        Return rtn
    End Function

    ''' <summary>
    ''' Returns jy_docuser for the row whose jy_auto equals Auto, or "" when there is none. The
    ''' table is "jy" plus the first six characters of Ymd, so Ymd "12345678" reads jy123456, and
    ''' the query runs against the database named by WSREC.JinryoDir followed by Saup.
    ''' </summary>
    Private Function DocIDSearch(Auto As Double, Ymd As String, Saup As String) As String
        Dim SQL As String
        Dim dt As DataTable = Nothing
        Dim rtn As String = ""

        SQL = " SELECT * FROM jy" & Strings.Left(Ymd, 6)
        SQL = SQL & " WHERE jy_auto = " & CStr(Auto)
        dt = My_SELECT(myCon, SQL, WSREC.JinryoDir & Saup)
        If dt.Rows.Count > 0 Then
            rtn = Trim(dt.Rows(0).Item("jy_docuser") & "")
        End If
        dt = Nothing

        Return rtn
    End Function


    ''' <summary>
    ''' Returns the bsh_bscode in effect on Ymd, taken from the row with the largest bsh_ymd not
    ''' after Ymd. The comparison is on strings, so both values must share one fixed-width format.
    ''' Returns "" when the chart has no row on or before Ymd.
    ''' </summary>
    Private Function bsCodeSeek(Chart As String, Ymd As String) As String
        Dim SQL As String
        Dim dt As DataTable

        SQL = " SELECT bsh_bscode FROM bsh "
        SQL = SQL & " WHERE bsh_chart = '" & SqlText(Chart) & "' "
        SQL = SQL & " AND bsh_ymd <= '" & SqlText(Ymd) & "' "
        SQL = SQL & " ORDER BY bsh_ymd DESC "
        dt = My_SELECT(myCon, SQL, WSREC.DBDir)
        If dt.Rows.Count = 0 Then
            dt = Nothing
            Return ""
        End If

        Return Trim(dt.Rows(0).Item("bsh_bscode") & "")
    End Function

    ''' <summary>
    ''' Builds a header record from a DataRow with gd_ columns plus lookups in other tables; nothing
    ''' is written to the working tables here. Auto stays 0, and Symd and Eymd both take gd_ymd.
    ''' </summary>
    Private Sub apRSet(dR As DataRow, ByRef apR As apRecord)
        Dim hdChart As String
        Dim hTable As String = ""
        Dim Symd As String = ""
        Dim SQL As String
        Dim dt As DataTable

        apR = Nothing
        apR.Auto = 0
        apR.Saup = Trim(dR.Item("gd_saup") & "")
        apR.Weibgu = Trim(dR.Item("gd_weibgu") & "")
        apR.Chart = Trim(dR.Item("gd_chart") & "")
        apR.Yuhyung = Trim(dR.Item("gd_yuhyung") & "")
        apR.Jinchal = Trim(dR.Item("gd_jinchal") & "")
        apR.Symd = Trim(dR.Item("gd_ymd") & "")
        apR.Eymd = Trim(dR.Item("gd_ymd") & "")
        apR.sebuGubun = Trim(dR.Item("gd_sebugubun") & "")

        apR.Chk = "0"
        If Trim(dR.Item("gd_chk") & "") = "2" Then
            apR.Chk = "1"   '예약
        End If

        apR.inTime = Trim(dR.Item("gd_time") & "")
        apR.Suname = Trim(dR.Item("gd_suname") & "")
        apR.Jumin = wjJuminSeek(apR.Chart, "")
        apR.Sex = Trim(dR.Item("gd_sex") & "")
        apR.Nai = Trim(dR.Item("gd_nai") & "")
        ' bsCode is looked up only when Weibgu is "1"; otherwise it keeps its default.
        If apR.Weibgu = "1" Then
            apR.bsCode = bsCodeSeek(apR.Chart, apR.Symd)
        End If

        apR.Post = injukPostSeek(myCon, apR.Chart, apR.Juso)

        ' Symd is the lower bound for the dd search below; when ItRead returns False, it falls
        ' back to the record's own date.
        If ItRead(apR.Chart, apR.Yuhyung, apR.Symd, "", Symd, "", "1") = False Then
            Symd = apR.Symd
        End If

        ' The table name rounds the chart number up to the next multiple of 1000. For chart
        ' "12345": 12345 \ 1000 = 12, plus 1 is 13, times 1000 is 13000, so the table is
        ' hd00013000. A non-numeric chart leaves hTable empty, and the query then names table
        ' "hd".
        If IsNumeric(apR.Chart) = True Then
            hTable = CStr(CLng(((CLng(apR.Chart) \ 1000) + 1)) * 1000)
            hTable = Format(Val(hTable), "00000000")
        End If

        hdChart = "hd" & hTable

        SQL = " SELECT * FROM " & hdChart
        SQL = SQL & " WHERE dd_saup = '" & SqlText(apR.Saup) & "' "
        SQL = SQL & " AND dd_weibgu = '" & SqlText(apR.Weibgu) & "' "
        SQL = SQL & " AND dd_chart = '" & SqlText(apR.Chart) & "' "
        SQL = SQL & " AND dd_yuhyung = '" & SqlText(apR.Yuhyung) & "' "
        SQL = SQL & " AND dd_ymd >= '" & SqlText(Symd) & "' "
        SQL = SQL & " AND dd_gubun = 'C' "
        ' Rows are sorted newest dd_ymd first, then lowest dd_dup, so row 0 is the first C entry
        ' on the latest date. If no row matches, SkCode and SkMyung keep their defaults.
        SQL = SQL & " ORDER BY dd_ymd DESC, dd_dup "
        dt = My_SELECT(myCon, SQL, WSREC.DBDir)
        If dt.Rows.Count > 0 Then
            apR.SkCode = Trim(dt.Rows(0).Item("dd_code") & "")
            apR.SkMyung = Trim(dt.Rows(0).Item("dd_myung") & "")
        End If
        dt = Nothing

        ' The department code comes from Jinchal and the record date, with apR.JinMyung passed
        ' along, and the department name is then looked up from that code.
        apR.Kwamok = KwamokSeek(myCon, apR.Jinchal, apR.Symd, apR.JinMyung)
        apR.Kwamyung = KwamokNameSeek(myCon, apR.Kwamok)
        apR.USERNAME = Trim(dR.Item("gd_username") & "")

        apR.gdAuto = CDbl(dR.Item("gd_auto"))
        apR.jrAuto = CDbl(dR.Item("gd_jrauto"))

        apR.Dc = Trim(dR.Item("gd_dc") & "")

    End Sub

    ''' <summary>
    ''' Drops both working tables if they exist and recreates them empty in the "test" database, so
    ''' earlier contents are lost. The drops must come first because the CREATE statements carry no
    ''' IF NOT EXISTS. Gubun "2" adds the apl_amp, apl_somo and apl_geasan columns to the line
    ''' table.
    ''' </summary>
    Public Sub TmpTableCreate(Gubun As String)
        Dim SQL As String
        If TableExist(myCon, "", "test", _apTable, False) = True Then
            SQL = " DROP TABLE " & _apTable & " "
            My_EXECUTE(myCon, SQL, "test")
        End If

        If TableExist(myCon, "", "test", _aplTable, False) = True Then
            SQL = " DROP TABLE " & _aplTable & " "
            My_EXECUTE(myCon, SQL, "test")
        End If

        SQL = " CREATE TABLE " & _apTable & " ( "
        SQL = SQL & " ap_auto BIGINT NOT NULL AUTO_INCREMENT, "
        SQL = SQL & " ap_saup VARCHAR(2) NOT NULL, "
        SQL = SQL & " ap_weibgu VARCHAR(1) NOT NULL, "
        SQL = SQL & " ap_chart VARCHAR(8) NOT NULL, "
        SQL = SQL & " ap_yuhyung VARCHAR(2) NOT NULL, "
        SQL = SQL & " ap_jinchal VARCHAR(2) NOT NULL, "
        SQL = SQL & " ap_sebugubun VARCHAR(2) NOT NULL, "
        SQL = SQL & " ap_symd VARCHAR(16) NOT NULL, "
        SQL = SQL & " ap_eymd VARCHAR(16) NOT NULL, "
        SQL = SQL & " ap_chk VARCHAR(1) DEFAULT '0', "
        SQL = SQL & " ap_dc VARCHAR(1) DEFAULT '0', "
        SQL = SQL & " ap_time VARCHAR(10) DEFAULT ' ', "
        '       인적사항
        SQL = SQL & " ap_suname VARCHAR(50) DEFAULT ' ', "
        SQL = SQL & " ap_jumin VARCHAR(13) DEFAULT ' ', "
        SQL = SQL & " ap_sex VARCHAR(2) DEFAULT ' ', "
        SQL = SQL & " ap_nai VARCHAR(10) DEFAULT ' ', "

        SQL = SQL & " ap_bscode VARCHAR(9) DEFAULT ' ', "
        SQL = SQL & " ap_post VARCHAR(6) DEFAULT ' ', "
        SQL = SQL & " ap_juso VARCHAR(255) DEFAULT ' ', "

        SQL = SQL & " ap_skcode VARCHAR(6) DEFAULT ' ', "
        SQL = SQL & " ap_skmyung VARCHAR(255) DEFAULT ' ', "

        SQL = SQL & " ap_jinmyung VARCHAR(100) DEFAULT ' ', "
        SQL = SQL & " ap_kwamok VARCHAR(2) DEFAULT ' ', "
        SQL = SQL & " ap_kwamyung VARCHAR(100) DEFAULT ' ', "

        SQL = SQL & " ap_username VARCHAR(10) DEFAULT ' ', "
        SQL = SQL & " ap_gdauto BIGINT NOT NULL, "
        SQL = SQL & " ap_jrauto BIGINT NOT NULL, "


        SQL = SQL & " ap_print VARCHAR(1) DEFAULT '0', "
        ' ap_auto is AUTO_INCREMENT, so each inserted header gets a new, larger key.
        SQL = SQL & " PRIMARY KEY ( ap_auto )) "
        My_EXECUTE(myCon, SQL, "test")

        SQL = " CREATE TABLE " & _aplTable & " ( "
        SQL = SQL & " apl_apauto BIGINT NOT NULL, "
        SQL = SQL & " apl_dup INTEGER NOT NULL, "
        SQL = SQL & " apl_gubun VARCHAR(1) NOT NULL, "
        SQL = SQL & " apl_chart VARCHAR(8) NOT NULL, "
        SQL = SQL & " apl_chk VARCHAR(1) DEFAULT '0', "
        SQL = SQL & " apl_dc VARCHAR(1) DEFAULT '0', "
        SQL = SQL & " apl_yscode VARCHAR(9) DEFAULT ' ', "
        SQL = SQL & " apl_ysmyung VARCHAR(255) DEFAULT ' ', "
        SQL = SQL & " apl_ilto DOUBLE DEFAULT 0, "
        SQL = SQL & " apl_haesu INTEGER DEFAULT 0, "
        SQL = SQL & " apl_chongto INTEGER DEFAULT 0, "
        SQL = SQL & " apl_symd VARCHAR(16) DEFAULT ' ', "
        SQL = SQL & " apl_eymd VARCHAR(16) DEFAULT ' ', "
        SQL = SQL & " apl_yongbup VARCHAR(20) DEFAULT ' ', "
        SQL = SQL & " apl_chamgo VARCHAR(255) DEFAULT ' ', "
        SQL = SQL & " apl_hcode VARCHAR(2) DEFAULT ' ', "
        If Gubun = "2" Then
            SQL = SQL & " apl_amp CHAR(1) DEFAULT '0', "
            SQL = SQL & " apl_somo DOUBLE DEFAULT 0, "
            SQL = SQL & " apl_geasan VARCHAR(50) DEFAULT ' ', "
        End If
        SQL = SQL & " apl_chauto BIGINT NOT NULL, "
        SQL = SQL & " apl_jyauto BIGINT NOT NULL, "
        SQL = SQL & " apl_joje VARCHAR(1) DEFAULT '0', "

        SQL = SQL & " apl_print VARCHAR(1) DEFAULT '0', "
        SQL = SQL & " apl_pickuped VARCHAR(1) DEFAULT '0', "
        SQL = SQL & " apl_chetc7 VARCHAR(1) DEFAULT ' ', "
        SQL = SQL & " apl_jyetc12 VARCHAR(1) DEFAULT ' ', "
        SQL = SQL & " apl_mcodegubun CHAR(1) DEFAULT ' ', "

        ' The composite key allows one line per combination of apl_apauto, apl_dup and apl_gubun;
        ' a second insert with the same three values is rejected.
        SQL = SQL & " PRIMARY KEY ( apl_apauto, apl_dup, apl_gubun )) "
        My_EXECUTE(myCon, SQL, "test")
    End Sub

    ''' <summary>
    ''' Returns the largest ap_auto in table APTBL whose saup, weibgu, chart, start date, sebugubun
    ''' and dc all match exactly, or 0 when no row matches.
    ''' </summary>
    Private Function apAutoSeek(APTBL As String, Saup As String, Weibgu As String, Chart As String, Ymd As String, sebuGubun As String, Dc As String) As Double
        Dim SQL As String
        Dim dt As DataTable = Nothing

        SQL = " SELECT ap_auto FROM " & APTBL & " "
        SQL = SQL & " WHERE ap_saup = '" & SqlText(Saup) & "' "
        SQL = SQL & " AND ap_weibgu = '" & SqlText(Weibgu) & "' "
        SQL = SQL & " AND ap_chart = '" & SqlText(Chart) & "' "
        SQL = SQL & " AND ap_symd = '" & SqlText(Ymd) & "' "
        SQL = SQL & " AND ap_sebugubun = '" & SqlText(sebuGubun) & "' "
        SQL = SQL & " AND ap_dc = '" & SqlText(Dc) & "' "

        SQL = SQL & " ORDER BY ap_auto DESC "
        dt = My_SELECT(myCon, SQL, "test")

        If dt.Rows.Count = 0 Then
            dt = Nothing
            Return 0
        End If

        Return CDbl(dt.Rows(0).Item("ap_auto"))
    End Function

    Private Sub cmdStart_Click(sender As Object, e As EventArgs) Handles cmdStart.Click
        ' When AuthChk returns False, the handler returns without starting the search.
        If AuthChk(htUsrR, "탕제실", "s", True) = False Then Return

        inAllSearch()
    End Sub

    ''' <summary>
    ''' Escapes a string for a single-quoted MySQL literal through MySqlHelper.EscapeString, and
    ''' turns Nothing into "". Every string value concatenated into this file's SQL passes through
    ''' it, while numeric values such as jy_auto are inserted through CStr.
    ''' </summary>
    Private Shared Function SqlText(value As String) As String
        If value Is Nothing Then Return ""
        Return MySqlHelper.EscapeString(value)
    End Function

End Class
