' Loads one visit's pharmacy prescription and can mark it as sent. PhamSend reads the visit header
' from gd01 into a gdRecord. ChLoad then fills a chList array from that month's ch table. When
' loading succeeds, Setup143 is "Y" and Setup144 is "1", both are handed to JVMSave. With chSave
' set, ChLoad flags each loaded line as checked and, once the visit has no unchecked lines left,
' flags the gd01 header as done; Win32_Printer is shared module state filled only by
' InitializeWin32Printer.
Imports System.Runtime.InteropServices
Imports cspCalculateStructure.clsCalculate
Imports cspCalculateStructure.modCalculateStructure
Imports cspModCommon.modCommon
Imports cspModComRecord.modComRecord
Imports MySql.Data.MySqlClient

Partial Module modEMRYakGuk
    Friend PrintOptions As PrintOptionRecord
    ''' <summary>
    ''' Late-bound WMI collection; stays Nothing until InitializeWin32Printer runs.
    ''' </summary>
    Friend Win32_Printer As Object

    ''' <summary>
    ''' The winmm timeGetTime call returns milliseconds since Windows started, as an Integer that
    ''' wraps around.
    ''' </summary>
    Friend Declare Function timeGetTime Lib "winmm.dll" () As Integer

    Friend Sub InitializeWin32Printer()
        ' ConnectServer with no arguments connects to the local machine's default WMI namespace,
        ' and InstancesOf returns every Win32_Printer instance there.
        Win32_Printer = CreateObject("WbemScripting.SWbemLocator").ConnectServer().InstancesOF("Win32_printer")
    End Sub

    ''' <summary>
    ''' Returns an SQL select-list fragment, held in an Object, that turns a code such as "1230122"
    ''' into the station name for "123", a space, the number from characters 4 to 7 (122) and '호'.
    ''' If CONCAT yields NULL, the raw field value is returned instead.
    ''' </summary>
    Friend Function sQuery_BsCodeConv(ByVal BsCodeField As String, ByVal Dong As Boolean, ByVal AliasStr As String) As Object
        '진찰부위 122번지 -> 내과 122호로
        sQuery_BsCodeConv = " IFNULL(Concat("

        ' With Dong the station name comes from a scalar subquery, where LIMIT 1 keeps it to one
        ' row; an unknown station makes it NULL, so the IFNULL fallback applies. Without Dong the
        ' result starts with a bare space, as in " 122호".
        sQuery_BsCodeConv = sQuery_BsCodeConv & IIf(Dong,
                             "(" & "SELECT bsb_stationname FROM bsbase WHERE bsb_index = '0'" &
                             " AND bsb_station = LEFT(" & BsCodeField & ", 3) LIMIT 1), ",
                             "'',")

        sQuery_BsCodeConv = sQuery_BsCodeConv & " ' ', "
        sQuery_BsCodeConv = sQuery_BsCodeConv & " CAST(MID(" & BsCodeField & ", 4, 4) AS INT), '호')," & " "
        sQuery_BsCodeConv = sQuery_BsCodeConv & BsCodeField & ") AS " & AliasStr & " "
    End Function

    ''' <summary>
    ''' Returns False when no gd01 row that is not cancelled matches the key; otherwise returns
    ''' ChLoad's result.
    ''' </summary>
    Public Function PhamSend(ByVal Saup As String, ByVal Weibgu As String, ByVal Chart As String, ByVal Yuhyung As String, ByVal Jinchal As String, ByVal Ymd As String, ByVal Gubun As String, ByVal SebuGubun As String, ByVal skCode As String, ByVal skMyung As String, Optional ByVal chSave As Boolean = False, Optional ByVal inFinished As Boolean = False) As Boolean
        Dim SQL As String = ""
        Dim rsCHK As DataTable
        Dim gd As New gdRecord
        Dim chR() As chList = Nothing
        Dim PulvFlag As String

        With gd

            GetSetting_InJect_JvmSend()

            SQL = " SELECT gd_time, gd_chamgo, gd_suname, gd_sex, gd_nai, gd_birthday, gd_bscode, gd_erchk, gd_etc11 "
            SQL = SQL & " FROM gd01 "
            SQL = SQL & " WHERE gd_saup = '" & EscapeSqlValue(Saup) & "' "
            SQL = SQL & " AND gd_weibgu = '" & EscapeSqlValue(Weibgu) & "' "
            SQL = SQL & " AND gd_chart = '" & EscapeSqlValue(Chart) & "' "
            SQL = SQL & " AND gd_ymd = '" & EscapeSqlValue(Ymd) & "' "
            SQL = SQL & " AND gd_gubun = '" & EscapeSqlValue(Gubun) & "' "
            SQL = SQL & " AND gd_sebugubun = '" & EscapeSqlValue(SebuGubun) & "' "
            SQL = SQL & " AND gd_dc <> '1' "
            SQL = SQL & " ORDER BY gd_ymd "
            ' Rows with gd_dc = '1' are excluded; if several rows match, only the first one is
            ' used below.
            rsCHK = My_SELECT(myCon, SQL, WSREC.DBDir)

            If rsCHK.Rows.Count = 0 Then
                rsCHK = Nothing
                PhamSend = False

                Exit Function
            End If

            ' gd_etc11 becomes the Pulv flag; in ChLoad a value of "1" adds the "[Pulv]" prefix to
            ' drug names.
            PulvFlag = Trim(rsCHK.Rows(0).Item("gd_etc11") & "")
            .Saup = Trim(Saup)
            .Weibgu = Trim(Weibgu)
            .Chart = Trim(Chart)
            .Yuhyung = Trim(Yuhyung)
            .Jinchal = Trim(Jinchal)
            .Ymd = Trim(Ymd)
            .Gubun = Trim(Gubun)
            .sebuGubun = Trim(SebuGubun)

            .Time = Trim(rsCHK.Rows(0).Item("gd_time") & "")
            .Chamgo = Trim(rsCHK.Rows(0).Item("gd_chamgo") & "")
            .Suname = Trim(rsCHK.Rows(0).Item("gd_suname") & "")
            ' Jumin comes from a separate lookup by chart number, not from the gd01 row.
            .Jumin = wjJuminSeek(.Chart, "") '성별, 나이
            .Sex = Trim(rsCHK.Rows(0).Item("gd_sex") & "")
            .Nai = Trim(rsCHK.Rows(0).Item("gd_nai") & "")
            .birthDay = Trim(rsCHK.Rows(0).Item("gd_birthday") & "")
            .bsCode = Trim(rsCHK.Rows(0).Item("gd_bscode") & "")
            .erChk = Trim(rsCHK.Rows(0).Item("gd_erchk") & "")
            rsCHK = Nothing

            ' ChLoad fills chR ByRef; the same array is what JVMSave receives.
            PhamSend = ChLoad(gd, chR, PulvFlag, chSave, inFinished)

            ' Setup143 is compared without regard to case; any Setup144 value other than "1" sends
            ' nothing.
            If PhamSend = True AndAlso UCase(WSREC.Setup143) = "Y" Then
                Select Case Trim(WSREC.Setup144)
                    Case "1"
                        Call JVMSave(gd, chR, skCode, skMyung)
                End Select
            End If
        End With
    End Function

    ''' <summary>
    ''' Returns False when the month table is missing or no lines match; otherwise True, even when
    ''' chSave updates follow.
    ''' </summary>
    Private Function ChLoad(ByVal gdR As gdRecord, ByRef chR() As chList, ByVal Pulv As String, Optional ByVal chSave As Boolean = False, Optional ByVal inFinished As Boolean = False) As Boolean
        Dim SQL As String = ""
        Dim ChTable As String = ""
        Dim rsCHK As DataTable
        Dim Idx As Integer = -1
        Dim saveSql As String = ""
        Dim inComi As Integer
        ' chR is reset to one default element; since Idx starts at -1, the first row fills index
        ' 0.
        ReDim chR(0)

        ' The table name is "ch" plus the first six characters of Ymd (year and month), so each
        ' month has its own table.
        ChTable = "ch" & Left(gdR.Ymd, 6)
        If TableExist(myCon, "support", WSREC.DBDir, ChTable, False) = False Then
            ChLoad = False

            Exit Function
        End If

        ' ycode is the latest jk_ycode dated on or before the visit, and yongbupchk is 1 when br
        ' holds '13' followed by the dosage code. Only ch_hcode '03' lines are loaded.
        SQL = String.Format(" 
SELECT ch_auto, ch_dup1, ch_dup, ch_yscode, ch_myung, ch_ilto, ch_haesu, ch_chongto, ch_yongbup, ch_chamgo, ch_etc11, 
IFNULL(( SELECT jk_ycode FROM jk WHERE jk_code = ch_yscode AND jk_ymd <= '{0}' ORDER BY jk_ymd DESC LIMIT 1), '') AS ycode, 
IFNULL(( SELECT ys_etc2 FROM ys WHERE ys_code = ch_yscode ), '0') AS hyang, 
( CASE WHEN EXISTS ( SELECT 1 FROM br WHERE br_code = CONCAT('13', ch_yongbup) ) THEN 1 ELSE 0 END) AS yongbupchk,
ys_hmcode, ys_etc2
FROM {1} 
LEFT JOIN ys
ON ch_yscode = ys_code
WHERE ch_saup = '{2}' 
AND ch_weibgu = '{3}' 
AND ch_chart = '{4}' 
AND ch_jinchal = '{5}' 
AND ch_ymd = '{6}' 
AND ch_gubun = '{7}' 
AND ch_sebugubun = '{8}' 
AND ch_hcode = '03' 
AND ch_dc <> '1' ",
            EscapeSqlValue(gdR.Ymd), ChTable, EscapeSqlValue(gdR.Saup), EscapeSqlValue(gdR.Weibgu), EscapeSqlValue(gdR.Chart), EscapeSqlValue(gdR.Jinchal), EscapeSqlValue(gdR.Ymd), EscapeSqlValue(gdR.Gubun), EscapeSqlValue(gdR.sebuGubun))

        ' Unless inFinished is set, lines already marked checked are skipped, so a resend picks up
        ' only unsent lines.
        If inFinished = False Then
            SQL = SQL & " 
AND ch_chk <> '1' "
        End If

        SQL = SQL & vbCrLf & "AND ch_mcodegubun <> 'M' "

        ' This exclusion is repeated in the remaining-lines check below so that both queries count
        ' the same lines.
        If Trim(gdR.Weibgu) = "1" And UCase(WSREC.Setup206) = "Y" And Trim(WSREC.Setup177) = "P" Then
            SQL = SQL & " 
AND ch_etc1 <> '2'"
        End If

        SQL = SQL & vbCrLf & "ORDER BY ch_dup1 ASC, ch_dup ASC "

        rsCHK = My_SELECT(myCon, SQL, WSREC.DBDir)

        If rsCHK.Rows.Count = 0 Then
            rsCHK = Nothing

            ChLoad = False

            Exit Function
        End If

        ChLoad = True

        For Each dRow As DataRow In rsCHK.Rows

            inComi = CInt(dRow("ch_dup1"))
            inComi = CInt(dRow("ch_dup"))
            Idx = Idx + 1

            ReDim Preserve chR(Idx)
            ' hmcode is characters 3 and 4 of ys_hmcode.
            Dim hyang As String = Trim(dRow("ys_etc2") & ""),
                Remark As String = Trim(dRow("ch_etc11") & ""),
                hmcode As String = Mid(Trim(dRow("ys_hmcode") & ""), 3, 2) '향정 추가

            chR(Idx).ysCode = Trim(dRow("ch_yscode") & "")
            ' For example, Pulv "1", Remark "" and hmcode "10" give "[Pulv]" plus the name; a
            ' Remark of "1" or an hmcode of "20" gives no prefix.
            chR(Idx).Myung = IIf(Pulv = "1" And Remark <> "1" And hmcode <> "20", "[Pulv]", "") & Trim(dRow("ch_myung") & "")
            ' A non-numeric ilto becomes 0, and a non-numeric haesu becomes 1.
            chR(Idx).ilto = If(IsNumeric(Trim(dRow("ch_ilto") & "")), CDbl(Trim(dRow("ch_ilto") & "")), 0)
            chR(Idx).Haesu = If(IsNumeric(Trim(dRow("ch_haesu") & "")), CInt(Trim(dRow("ch_haesu") & "")), 1)

            '0이 나오는것을 방지하기위해 Or문제거
            If chR(Idx).Haesu = 0 Then chR(Idx).Haesu = 1

            ' Per-dose amount, e.g. ilto 3 and haesu 3 give 1. Haesu is at least 1 here, so there
            ' is no division by zero.
            chR(Idx).hToyak = chR(Idx).ilto / chR(Idx).Haesu
            ' CInt rounds a fractional chongto to the nearest integer, with halves going to the
            ' even number.
            chR(Idx).Chongto = If(IsNumeric(Trim(dRow("ch_chongto") & "")), CInt(Trim(dRow("ch_chongto") & "")), 0)
            chR(Idx).Yongbup = Trim(dRow("ch_yongbup") & "")
            chR(Idx).Chamgo = Trim(dRow("ch_chamgo") & "")
            ' Only "1" or "2" are kept; anything else becomes "0".
            chR(Idx).psyMedi = If(hyang = "1" OrElse hyang = "2", hyang, "0") '초정신약 구분
            chR(Idx).yCode = Trim(dRow("ycode")) '약가코드(분류) 추가
            chR(Idx).mIlto = 0
            chR(Idx).lIlto = 0
            chR(Idx).dIlto = 0
            chR(Idx).bIlto = 0

            '용법순서변경 '3줄이상쓰일때 용법순서코드 숫자아니면 일투숫자 그대로 입력되는문제
            If chR(Idx).Yongbup <> "" AndAlso dRow("yongbupchk") = 1 AndAlso IsNumeric(chR(Idx).Yongbup) AndAlso Len(chR(Idx).Yongbup) = 5 Then
                ' A five-digit numeric dosage code with a matching br entry is split into one
                ' count per digit, e.g. "11010" gives 1,1,0,1,0, and the dosage text is then
                ' cleared. rIlto is set only on this path.
                chR(Idx).rIlto = CDbl(Left(chR(Idx).Yongbup, 1))
                chR(Idx).mIlto = CDbl(Mid(chR(Idx).Yongbup, 2, 1))
                chR(Idx).lIlto = CDbl(Mid(chR(Idx).Yongbup, 3, 1))
                chR(Idx).dIlto = CDbl(Mid(chR(Idx).Yongbup, 4, 1))
                chR(Idx).bIlto = CDbl(Mid(chR(Idx).Yongbup, 5, 1))
                chR(Idx).Yongbup = ""
            End If

            ' Each loaded line is stamped with the operator and time and marked checked, keyed by
            ' ch_auto together with chart and date.
            If chSave Then
                saveSql = " UPDATE " & ChTable & " SET  "
                saveSql = saveSql & " ch_opdate = DATE_FORMAT(now(),'%Y%m%d%H%i%s'), "
                saveSql = saveSql & " ch_opuser = '" & EscapeSqlValue(yUsrR.ID) & "', "
                saveSql = saveSql & " ch_chk = '1' "
                saveSql = saveSql & " WHERE ch_auto = " & dRow("ch_auto") & " "
                saveSql = saveSql & " AND ch_chart = '" & EscapeSqlValue(gdR.Chart) & "' "
                saveSql = saveSql & " AND ch_ymd = '" & EscapeSqlValue(gdR.Ymd) & "' "
                saveSql = saveSql & " AND ch_dc <> '1' "
                Call My_EXECUTE(myCon, saveSql, WSREC.DBDir)
            End If

        Next

        rsCHK = Nothing

        ' Lines still unchecked are counted for the same saup, weibgu, chart, date and gubun,
        ' without filtering on jinchal, sebugubun or hcode.
        If chSave Then
            SQL = " SELECT ch_gubun FROM " & ChTable & " "
            SQL = SQL & " WHERE ch_saup = '" & EscapeSqlValue(gdR.Saup) & "' "
            SQL = SQL & " AND ch_weibgu = '" & EscapeSqlValue(gdR.Weibgu) & "' "
            SQL = SQL & " AND ch_chart = '" & EscapeSqlValue(gdR.Chart) & "' "
            SQL = SQL & " AND ch_ymd = '" & EscapeSqlValue(gdR.Ymd) & "' "
            SQL = SQL & " AND ch_gubun = '" & EscapeSqlValue(gdR.Gubun) & "' "
            SQL = SQL & " AND ch_chk  <> '1' "
            If Trim(gdR.Weibgu) = "1" And UCase(WSREC.Setup206) = "Y" And Trim(WSREC.Setup177) = "P" Then
                SQL = SQL & " AND ch_etc1 <> '2'"
            End If
            SQL = SQL & " AND ch_dc <> '1' "
            rsCHK = My_SELECT(myCon, SQL, WSREC.DBDir)
            ' Only when no unchecked line remains is the gd01 header set to gd_chk '1' and
            ' gd_okchk '2'.
            If rsCHK.Rows.Count = 0 Then
                saveSql = " UPDATE gd01 SET "
                saveSql = saveSql & " gd_opdate = DATE_FORMAT(now(),'%Y%m%d%H%i%s'), "
                saveSql = saveSql & " gd_opuser = '" & EscapeSqlValue(yUsrR.ID) & "', "
                saveSql = saveSql & " gd_cusername = '" & EscapeSqlValue(yUsrR.ID) & "', "
                saveSql = saveSql & " gd_chk = '1', "
                saveSql = saveSql & " gd_okchk = '2' "
                saveSql = saveSql & " WHERE gd_saup = '" & EscapeSqlValue(gdR.Saup) & "' "
                saveSql = saveSql & " AND gd_chart = '" & EscapeSqlValue(gdR.Chart) & "' "
                saveSql = saveSql & " AND gd_weibgu = '" & EscapeSqlValue(gdR.Weibgu) & "' "
                saveSql = saveSql & " AND gd_ymd = '" & EscapeSqlValue(gdR.Ymd) & "' "
                saveSql = saveSql & " AND gd_gubun = '" & EscapeSqlValue(gdR.Gubun) & "' "
                saveSql = saveSql & " AND gd_dc <> '1' "
                Call My_EXECUTE(myCon, saveSql, WSREC.DBDir)
            End If
            rsCHK = Nothing
        End If
    End Function

End Module
