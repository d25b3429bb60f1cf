' Pulls finished outside-lab results for a date from several sources and hands each usable row to
' TestOutLabSave as an outLabRecord. SPro rows come from the local outlablist table through
' My_SELECT, and SqLab rows come from VR010103.GetResults over a date range, each flagged
' afterwards with ReqResult.UpdateDownYn. The two ODBC sources read t_ixnenex for one hospital
' code and set update_check to '4' after each saved row. In every table-based source, Ending
' chooses rows in state '3', state '4', or both. A helper rebuilds the test.outlab work table.
Option Explicit On

Imports System.Data.Odbc
Imports System.Runtime.Caching
Imports DevComponents.DotNetBar
Imports FarPoint.Win.Spread
Imports Newtonsoft.Json
Imports System.Net.Http
Imports System.Net.Http.Headers
Imports System.Security.Cryptography
Imports ComPublic.CipherUtil
Imports MySql.Data.MySqlClient
Imports cspModCommon

Partial Public Class FrmOutLab
    Inherits OfficeForm

    ''' <summary>
    ''' Reads outlablist rows whose result date starts with Ymd and saves each one tagged "spro",
    ''' but writes nothing back to outlablist, so a row keeps its update_check value and is selected
    ''' again on the next call with the same Ymd and Ending.
    ''' </summary>
    Public Sub SProDownload(ByVal Ymd As String, ByVal sutakKiho As String, ByVal uURL As String,
                       ByVal uSite As String, ByVal uID As String, ByVal uPassword As String,
                       Optional ByVal uMethod As String = "",
                       Optional ByVal Ending As String = "")

        Dim WR As New outLabRecord
        Dim strSQL As String = ""
        Dim myDt As DataTable

        strSQL = " SELECT * FROM outlablist "
        strSQL += " WHERE LEFT(result_date, 8) = '" & Ymd & "' "
        ' Ending is trimmed first, so " 1 " selects state '4'. "0" selects state '3', and any
        ' other value, including the empty default, selects both.
        Select Case Trim(Ending)
            Case "0"
                strSQL += " AND update_check = '3' "
            Case "1"
                strSQL += " AND update_check = '4' "
            Case Else
                '스케줄러
                strSQL += " AND update_check IN ( '3', '4' ) "
        End Select

        ' An empty result skips the loop entirely, and the table is still disposed at the end.
        myDt = My_SELECT(myCon, strSQL, WSREC.DBDir)
        If myDt.Rows.Count > 0 Then
            For Each MyRow As DataRow In myDt.Rows

                ' WR is a single record reused for every row, so it is cleared each time to keep
                ' fields from the previous row out of the next save.
                Call outLabRecordClear(WR)
                WR.Ymd = GetStr(Trim(MyRow("ol_date") & ""), 0) '접수일
                WR.JupYmd = Trim(WR.Ymd)
                WR.Chart = GetStr(Trim(MyRow("ol_chart") & ""), 0) '차트번호
                ' Only numeric chart numbers go through the "00000000" pattern; charts containing
                ' letters are saved exactly as read.
                If IsNumeric(WR.Chart) Then
                    WR.Chart = vbFormat(WR.Chart, "00000000")
                End If
                WR.Suname = GetStr(Trim(MyRow("ol_name") & ""), 0) '성명
                WR.ysCode = GetStr(Trim(MyRow("ol_testcd") & ""), 0) '검사코드
                WR.subCode = Trim(MyRow("ol_subcd") & "") '부항목코드
                WR.ysMyung = GetStr(Trim(MyRow("ol_testname") & ""), 0) '검사명
                ' Unlike the text fields, these two sequence values are assigned straight from the
                ' row, without trimming or GetStr, and rely on implicit conversion to the record's
                ' field types.
                WR.chAuto = MyRow("ol_no") '접수순번
                WR.laAuto = MyRow("ol_lano") 'lano
                WR.Values1 = GetStr(Trim(MyRow("ol_result1") & ""), 0) '검사값
                WR.Values = GetStr(Trim(MyRow("ol_result2") & ""), 0) '검사값
                WR.Danwi = GetStr(Trim(MyRow("ol_unit") & ""), 0) '단위
                WR.Jungsang = GetStr(Trim(MyRow("ol_reference") & ""), 0) '정상참고치
                ' Keeps the first eight characters of result_date, the same slice the WHERE clause
                ' compared with Ymd.
                WR.Endymd = Strings.Left(GetStr(Trim(MyRow("result_date") & ""), 0), 8) '결과일시
                WR.sutakKiho = Trim(sutakKiho) '수탁구분
                ' Rows with no receipt date, no chart, or the 검사코드누락 test code are skipped
                ' silently and produce no save or message.
                If Trim(WR.Ymd) <> "" And Trim(WR.Chart) <> "" And Trim(WR.ysCode) <> "검사코드누락" Then
                    Dim acptno As String = Trim(MyRow("ol_acptno") & "")
                    ' The acceptance number is read only here, for rows that pass the check, and
                    ' is passed together with the receipt date, sequence and test code as the
                    ' "spro" save keys.
                    Call TestOutLabSave(WR, uMethod, "spro", WR.Ymd, WR.chAuto, acptno, WR.ysCode, "", "")
                End If
            Next
        End If
        myDt.Dispose()

    End Sub

    ''' <summary>
    ''' Fetches results from sYmd to eYmd with the given credentials and site, saves each one tagged
    ''' "sqlab" with its request number, then flags it downloaded. uURL is not read here.
    ''' </summary>
    Public Sub sqLabDownload(ByVal sYmd As String, ByVal eYmd As String, ByVal sutakKiho As String, ByVal uURL As String,
                       ByVal uSite As String, ByVal uID As String, ByVal uPassword As String,
                       Optional ByVal uMethod As String = "",
                       Optional ByVal Ending As String = "")

        ' One Try covers the fetch, the conversions, the saves and the flag updates, so any
        ' failure stops the whole loop. Rows already saved and flagged before the failure stay
        ' that way.
        Try

            Dim result = VR010103.GetResults(uID, uPassword, uSite, sYmd, eYmd, Ending, 0)

            For Each row In result
                ' The conversion has no access to the sutakKiho argument, so that value is set on
                ' the record afterwards.
                Dim WR = outLabRecord.ConvertVR010103ToOutLabRecord(row)
                WR.sutakKiho = Trim(sutakKiho) '수탁구분
                If WR.Ymd <> "" And WR.Chart <> "" And WR.ysCode <> "검사코드누락" Then
                    Call TestOutLabSave(WR, uMethod, "sqlab", row.ReqNo, "", "", "", "", "")
                    ' Runs only after TestOutLabSave returns normally for the row. If the save
                    ' throws, this row is not flagged, and the Catch below ends the download.
                    Call ReqResult.UpdateDownYn(uID, uPassword, row.ReqNo, row.CustItemCode, row.LabSeq, 0)
                End If
            Next

        Catch ex As System.Exception

            ' The message includes the full exception text, with its stack trace, after the fixed
            ' prefix.
            Msg($"SqLab 데이터베이스 연결에 실패하였습니다.{vbCrLf}에러내용 : {vbCrLf}{ex}", MessageBoxButtons.OK, 1, "")

        End Try

    End Sub

    ''' <summary>
    ''' Runs one non-query on an already opened ODBC connection with a 180-second timeout, and any
    ''' error goes straight to the caller.
    ''' </summary>
    Private Sub OracleExecute(ByVal obCon As OdbcConnection, ByVal Sql As String)

        Dim cmd As OdbcCommand

        cmd = New OdbcCommand
        cmd.CommandTimeout = 180

        cmd.Connection = obCon
        cmd.CommandText = Sql
        cmd.ExecuteNonQuery()

    End Sub

    ''' <summary>
    ''' Replaces test.outlab with an empty table, so any rows it held are lost on every call.
    ''' </summary>
    Private Sub tmpTableCreate()

        Dim Sql As String = ""

        ' Both statements go in one string, so whichever of a permanent or a temporary table with
        ' this name exists is removed.
        Sql = " DROP TABLE IF EXISTS test.outlab; DROP TEMPORARY TABLE IF EXISTS test.outlab "
        My_EXECUTE(myCon, Sql, "test")

        ' ol_dup is part of the primary key, so several rows can share the same date, sequence,
        ' chart, test code and subcode as long as each has its own ol_dup. ol_laauto is not part
        ' of the key.
        Sql = " 
CREATE TABLE test.outlab ( 
ol_ymd VARCHAR(8) NOT NULL, 
ol_chauto DOUBLE NOT NULL, 
ol_laauto DOUBLE NOT NULL,
ol_chart VARCHAR(8) NOT NULL, 
ol_yscode VARCHAR(20) NOT NULL, 
ol_subcode VARCHAR(20) NOT NULL, 
ol_dup INTEGER NOT NULL, 
ol_jupymd VARCHAR(8) DEFAULT '', 
ol_suname VARCHAR(20) DEFAULT '', 
ol_ysmyung VARCHAR(100) DEFAULT '', 
ol_submyung VARCHAR(100) DEFAULT '', 
ol_values TEXT, 
ol_danwi VARCHAR(30) DEFAULT '', 
ol_jungsang TEXT, 
ol_sutakkiho VARCHAR(10) DEFAULT '', 
ol_method VARCHAR(11) DEFAULT '0', 
ol_finishymd VARCHAR(9) DEFAULT '', 
ol_row INTEGER DEFAULT 0, 
ol_subindex VARCHAR(1) DEFAULT 0, 
ol_keyname VARCHAR(20) NOT NULL DEFAULT '', 
ol_key1 VARCHAR(20) NOT NULL DEFAULT '', 
ol_key2 VARCHAR(20) NOT NULL DEFAULT '', 
ol_key3 VARCHAR(20) NOT NULL DEFAULT '', 
ol_key4 VARCHAR(20) NOT NULL DEFAULT '', 
ol_key5 VARCHAR(20) NOT NULL DEFAULT '', 
ol_key6 VARCHAR(20) NOT NULL DEFAULT '', 
PRIMARY KEY ( ol_ymd, ol_chauto, ol_chart, ol_yscode, ol_subcode, ol_dup )) "
        My_EXECUTE(myCon, Sql, "test")

    End Sub

    ''' <summary>
    ''' Reads result rows for one hospital code (uSite) and one result date from the server in
    ''' Gumsa_WunkyungServer, using database "KCL". Each row is saved first and then marked '4' at
    ''' the source.
    ''' </summary>
    Public Sub wunKyungDownload(ByVal Ymd As String, ByVal sutakKiho As String, ByVal uURL As String,
                       ByVal uSite As String, ByVal uID As String, ByVal uPassword As String,
                       Optional ByVal uMethod As String = "",
                       Optional ByVal Ending As String = "")

        Dim oraCon As OdbcConnection = Nothing
        Dim myDT As DataTable = New DataTable
        Dim OraCommand As OdbcCommand
        Dim OraDataReader As OdbcDataAdapter

        Dim WR As New outLabRecord
        Dim Sql As String = ""

        Dim updateSql As String = ""

        Dim hosPlace As String = ""

        ' If the connection fails, the user is told and nothing is read. No other server is tried.
        If Not msConLoad(oraCon, My.Settings.Gumsa_WunkyungServer, "KCL", "outlab_user", "YOUR_PASSWORD") Then
            Msg("운경병리과 서버에 연결할 수 없습니다.!!", MessageBoxButtons.OK, 1, "")
            Return
        End If

        Try
            Sql = " SELECT * FROM t_ixnenex "
            ' The ODBC provider binds ? markers by position, so the values must be added in the
            ' same order as the markers. The "@" names are ignored.
            Sql += " WHERE LEFT(result_date, 8) = ? "
            Sql += " AND ol_hoscd = ? "
            Select Case Trim(Ending)
                Case "0"
                    Sql += " AND update_check = '3' "
                Case "1"
                    Sql += " AND update_check = '4' "

                Case Else
                    '스케줄러
                    Sql += " AND update_check IN ( '3', '4' ) "
            End Select
            OraCommand = New OdbcCommand
            OraCommand.CommandTimeout = 180
            OraCommand.Connection = oraCon
            OraCommand.CommandText = Sql
            ' If(Ymd, "") binds an empty string when Ymd is Nothing, so the query matches no rows
            ' rather than failing.
            OraCommand.Parameters.AddWithValue("@ymd", If(Ymd, ""))
            OraCommand.Parameters.AddWithValue("@hoscd", If(uSite, ""))
            OraDataReader = New OdbcDataAdapter
            OraDataReader.SelectCommand = OraCommand
            OraDataReader.Fill(myDT)
        Catch ex As Exception
            Call ErrLog2(Sql, True)
            If oraCon.State = ConnectionState.Open Then oraCon.Close()
            Return
        End Try

        If myDT.Rows.Count > 0 Then

            For Each OraRow As DataRow In myDT.Rows

                Call outLabRecordClear(WR)

                ' The hospital code is taken from each row, not from uSite, and is used as the
                ' first key of the status update.
                hosPlace = GetStr(Trim(OraRow("ol_hoscd") & ""), 0) '병원명

                WR.Ymd = GetStr(Trim(OraRow("ol_date") & ""), 0) '접수일
                WR.JupYmd = Trim(WR.Ymd)
                WR.Chart = GetStr(Trim(OraRow("ol_chart") & ""), 0) '차트번호
                If IsNumeric(WR.Chart) Then
                    WR.Chart = vbFormat(WR.Chart, "00000000")
                End If
                WR.Suname = GetStr(Trim(OraRow("ol_name") & ""), 0) '성명
                WR.ysCode = GetStr(Trim(OraRow("ol_testcd") & ""), 0) '검사코드
                WR.ysMyung = GetStr(Trim(OraRow("ol_testname") & ""), 0) '검사명
                ' Val reads only the leading number, so "12a" gives 12 and a blank or non-numeric
                ' sequence gives 0.
                WR.chAuto = Val(GetStr(Trim(OraRow("ol_no") & ""), 0)) '접수순번
                WR.Values1 = GetStr(Trim(OraRow("ol_result1") & ""), 0) '검사값
                WR.Values = GetStr(Trim(OraRow("ol_result2") & ""), 0) '검사값
                WR.Danwi = GetStr(Trim(OraRow("ol_unit") & ""), 0) '단위
                WR.Jungsang = GetStr(Trim(OraRow("ol_reference") & ""), 0) '정상참고치
                WR.Endymd = Strings.Left(GetStr(Trim(OraRow("result_date") & ""), 0), 8) '결과일시
                WR.sutakKiho = Trim(sutakKiho) '수탁구분
                '검사코드누락
                If Trim(WR.Ymd) <> "" And Trim(WR.Chart) <> "" And Trim(WR.ysCode) <> "검사코드누락" Then
                    ' The chart save runs before the row is set to '4'. If the save throws, the
                    ' connection is closed and the exception is passed on, so the row keeps its
                    ' old state and can be selected again.
                    Try
                        Call TestOutLabSave(WR, uMethod, "", "", "", "", "", "", "")
                    Catch
                        If oraCon.State = ConnectionState.Open Then oraCon.Close()
                        Throw
                    End Try
                    Try
                        ' The five WHERE keys (hospital, receipt date, sequence, acceptance
                        ' number, test code) mark every source row that shares them, not only the
                        ' row just saved.
                        updateSql = " UPDATE t_ixnenex SET "
                        updateSql += " update_check = '4' "
                        updateSql += " WHERE ol_hoscd = ? "
                        updateSql += " AND ol_date = ? "
                        updateSql += " AND ol_no = ? "
                        updateSql += " AND ol_acptno = ? "
                        updateSql += " AND ol_testcd = ? "
                        Dim OraCommand2 As OdbcCommand
                        OraCommand2 = New OdbcCommand
                        OraCommand2.CommandTimeout = 180
                        OraCommand2.Connection = oraCon
                        OraCommand2.CommandText = updateSql
                        OraCommand2.Parameters.AddWithValue("@hoscd", hosPlace)
                        OraCommand2.Parameters.AddWithValue("@ymd", WR.Ymd)
                        OraCommand2.Parameters.AddWithValue("@no", CStr(WR.chAuto))
                        OraCommand2.Parameters.AddWithValue("@acptno", Trim(OraRow("ol_acptno") & ""))
                        OraCommand2.Parameters.AddWithValue("@testcd", Trim(WR.ysCode))
                        OraCommand2.ExecuteNonQuery()
                    Catch ex As Exception
                        ' An update failure logs the SQL, closes the connection and returns. Rows
                        ' handled before it stay saved and marked, and rows after it are left
                        ' untouched for a later run.
                        Call ErrLog2(updateSql, True)
                        If oraCon.State = ConnectionState.Open Then oraCon.Close()
                        Return
                    End Try
                End If
            Next

        End If

        ' This is reached only when no early return happened. The connection is closed here after
        ' all rows have been handled.
        myDT = Nothing
        If oraCon.State = ConnectionState.Open Then oraCon.Close()
        oraCon = Nothing

    End Sub

    ''' <summary>
    ''' Does the same work as wunKyungDownload against the server in Gumsa_YujinServer, with no
    ''' database name given. It uses the same query, the same per-row mapping and the same '4'
    ''' status update.
    ''' </summary>
    Public Sub yujinDownload(ByVal Ymd As String, ByVal sutakKiho As String, ByVal uURL As String, ByVal uSite As String, ByVal uID As String, ByVal uPassword As String, Optional ByVal uMethod As String = "", Optional ByVal Ending As String = "")
        Dim oraCon As OdbcConnection = Nothing
        Dim myDT As DataTable = New DataTable
        Dim OraCommand As OdbcCommand
        Dim OraDataReader As OdbcDataAdapter

        Dim WR As New outLabRecord
        Dim Sql As String = ""

        Dim updateSql As String = ""

        Dim hosPlace As String = ""

        ' A failed connection shows the Yujin message and ends the call before any query runs.
        If Not msConLoad(oraCon, My.Settings.Gumsa_YujinServer, "", "outlab_user", "YOUR_PASSWORD") Then
            Msg("유진진단검사의학과 서버에 연결할 수 없습니다.!!", MessageBoxButtons.OK, 1, "")
            Return
        End If

        Try
            Sql = " SELECT * FROM t_ixnenex "
            Sql += " WHERE LEFT(result_date, 8) = ? "
            Sql += " AND ol_hoscd = ? "

            ' Ending works here just as in the other sources: "0" selects state '3', "1" selects
            ' state '4', and anything else selects both.
            Select Case Trim(Ending)
                Case "0"
                    Sql += " AND update_check = '3' "
                Case "1"
                    Sql += " AND update_check = '4' "
                Case Else
                    '스케줄러
                    Sql += " AND update_check IN ( '3', '4' ) "
            End Select

            OraCommand = New OdbcCommand
            OraCommand.CommandTimeout = 180
            OraCommand.Connection = oraCon
            OraCommand.CommandText = Sql
            OraCommand.Parameters.AddWithValue("@ymd", If(Ymd, ""))
            OraCommand.Parameters.AddWithValue("@hoscd", If(uSite, ""))
            OraDataReader = New OdbcDataAdapter
            OraDataReader.SelectCommand = OraCommand
            OraDataReader.Fill(myDT)

        Catch ex As Exception
            Call ErrLog2(Sql, True)
            If oraCon.State = ConnectionState.Open Then oraCon.Close()
            Return
        End Try

        If myDT.Rows.Count > 0 Then

            For Each OraRow As DataRow In myDT.Rows

                Call outLabRecordClear(WR)

                hosPlace = GetStr(Trim(OraRow("ol_hoscd") & ""), 0) '병원명

                WR.Ymd = GetStr(Trim(OraRow("ol_date") & ""), 0) '접수일
                WR.JupYmd = Trim(WR.Ymd)
                WR.Chart = GetStr(Trim(OraRow("ol_chart") & ""), 0) '차트번호
                If IsNumeric(WR.Chart) Then
                    WR.Chart = vbFormat(WR.Chart, "00000000")
                End If
                WR.Suname = GetStr(Trim(OraRow("ol_name") & ""), 0) '성명
                WR.ysCode = GetStr(Trim(OraRow("ol_testcd") & ""), 0) '검사코드
                WR.ysMyung = GetStr(Trim(OraRow("ol_testname") & ""), 0) '검사명
                ' As in wunKyungDownload, a non-numeric ol_no becomes 0, and that 0 is later bound
                ' as "0" in the update.
                WR.chAuto = Val(GetStr(Trim(OraRow("ol_no") & ""), 0)) '접수순번
                WR.Values1 = GetStr(Trim(OraRow("ol_result1") & ""), 0) '검사값
                WR.Values = GetStr(Trim(OraRow("ol_result2") & ""), 0) '검사값
                WR.Danwi = GetStr(Trim(OraRow("ol_unit") & ""), 0) '단위
                WR.Jungsang = GetStr(Trim(OraRow("ol_reference") & ""), 0) '정상참고치
                WR.Endymd = Strings.Left(GetStr(Trim(OraRow("result_date") & ""), 0), 8) '결과일시
                WR.sutakKiho = Trim(sutakKiho) '수탁구분
                '검사코드누락
                If Trim(WR.Ymd) <> "" And Trim(WR.Chart) <> "" And Trim(WR.ysCode) <> "검사코드누락" Then
                    ' The save comes before the status update, so a row is marked '4' only once
                    ' this call has returned.
                    Call TestOutLabSave(WR, uMethod, "", "", "", "", "", "", "")

                    Try
                        updateSql = " UPDATE t_ixnenex SET "
                        updateSql += " update_check = '4' "
                        updateSql += " WHERE ol_hoscd = ? "
                        updateSql += " AND ol_date = ? "
                        updateSql += " AND ol_no = ? "
                        updateSql += " AND ol_acptno = ? "
                        updateSql += " AND ol_testcd = ? "
                        Dim OraCommand2 As OdbcCommand
                        OraCommand2 = New OdbcCommand
                        OraCommand2.CommandTimeout = 180
                        OraCommand2.Connection = oraCon
                        OraCommand2.CommandText = updateSql
                        ' The parameters are added in the same order as the five ? markers in
                        ' updateSql.
                        OraCommand2.Parameters.AddWithValue("@hoscd", hosPlace)
                        OraCommand2.Parameters.AddWithValue("@ymd", WR.Ymd)
                        OraCommand2.Parameters.AddWithValue("@no", CStr(WR.chAuto))
                        OraCommand2.Parameters.AddWithValue("@acptno", Trim(OraRow("ol_acptno") & ""))
                        OraCommand2.Parameters.AddWithValue("@testcd", Trim(WR.ysCode))
                        OraCommand2.ExecuteNonQuery()
                    Catch ex As Exception
                        ' On failure, the loop stops and the connection is closed, which leaves
                        ' the remaining rows in their old state.
                        Call ErrLog2(updateSql, True)
                        If oraCon.State = ConnectionState.Open Then oraCon.Close()
                        Return
                    End Try

                End If
            Next

        End If

        myDT = Nothing

        ' The connection is closed only when it is still open, since earlier error paths may
        ' already have closed it.
        If oraCon.State = ConnectionState.Open Then oraCon.Close()

        oraCon = Nothing
    End Sub


End Class
