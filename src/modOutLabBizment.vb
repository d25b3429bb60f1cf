Imports cspModCommon

Module modOutLabBizment
    ''' <summary>
    ''' Holds one row of the bizmappinglist table as bmlReadFromRs builds it; each field takes the
    ''' bml_ column of the same role, and the trailing comments give that column's type and length.
    ''' Dates such as indate and rcdate are kept as text, so any parsing is left to the code that
    ''' uses them.
    ''' </summary>
    Structure bizMappingListRecord
        Dim sutakKiho As String                 '                varchar(22)
        Dim yoyangKiho As String                '                varchar(22)
        Dim DateYmd As String                   '                varchar(10)
        Dim Chasu As Integer                    '                int(11)
        Dim sutakName As String                 '                varchar(50)
        Dim hosName As String                   '                varchar(50)
        Dim indate As String                    '                varchar(19)
        Dim rcdate As String                    '                varchar(19)
        Dim inUser As String                    '                varchar(100)
        Dim rcUser As String                    '                varchar(100)
        Dim Status As Integer                   '                int(11)
        Dim Extra1 As String                    '                varchar(255)
        Dim Extra2 As String                    '                varchar(255)
        Dim Extra3 As String                    '                varchar(255)
    End Structure
    ''' <summary>
    ''' Holds one row read by bmcReadFromRs from bmc_ columns. Its first four fields repeat those of
    ''' bizMappingListRecord (sutakKiho, yoyangKiho, DateYmd, Chasu) and are followed by Seq, a Long
    ''' although its column comment says int(11).
    ''' </summary>
    Structure bizMappingCodeRecord
        Dim sutakKiho As String                 '                varchar(22)
        Dim yoyangKiho As String                '                varchar(22)
        Dim DateYmd As String                   '                varchar(10)
        Dim Chasu As Integer                    '                int(11)
        Dim Seq As Long                         '                int(11)
        Dim ysCode As String                    '                varchar(20)
        Dim subCode As String                   '                varchar(20)
        Dim yCode As String                     '                varchar(50)
        Dim ysName As String                    '                varchar(100)
        Dim subName As String                   '                varchar(100)
        Dim sampleType As String                '                varchar(50)
        Dim Remark As String                    '                varchar(100)
        Dim bizCode As String                   '                varchar(20)
        Dim bizSubCode As String                '                varchar(20)
        Dim bizRemark As String                 '                varchar(100)
        Dim indate As String                    '                varchar(19)
        Dim rcdate As String                    '                varchar(19)
        Dim Status As Integer                   '                int(11)
        Dim Extra1 As String                    '                varchar(255)
        Dim Extra2 As String                    '                varchar(255)
        Dim Extra3 As String                    '                varchar(255)
    End Structure

    ''' <summary>
    ''' Resets every field in place through ByRef, so strings end up as "" rather than Nothing and
    ''' can be concatenated or compared without null checks.
    ''' </summary>
    Public Sub bmlRecordClear(ByRef bmlR As bizMappingListRecord)
        With bmlR
            .sutakKiho = ""                 '                varchar(22)
            .yoyangKiho = ""                '                varchar(22)
            .DateYmd = ""                   '                varchar(10)
            .Chasu = 0                      '                int(11)
            .sutakName = ""                 '                varchar(50)
            .hosName = ""                   '                varchar(50)
            .indate = ""                    '                varchar(19)
            .rcdate = ""                    '                varchar(19)
            .inUser = ""                    '                varchar(100)
            .rcUser = ""                    '                varchar(100)
            .Status = 0                     '                int(11)
            .Extra1 = ""                    '                varchar(255)
            .Extra2 = ""                    '                varchar(255)
            .Extra3 = ""                    '                varchar(255)
        End With
    End Sub
    ''' <summary>
    ''' Same in-place reset for the mapping-code record; Seq is zeroed along with Chasu and Status.
    ''' </summary>
    Public Sub bmcRecordClear(ByRef bmcR As bizMappingCodeRecord)
        With bmcR
            .sutakKiho = ""                 '                varchar(22)
            .yoyangKiho = ""                '                varchar(22)
            .DateYmd = ""                   '                varchar(10)
            .Chasu = 0                      '                int(11)
            .Seq = 0                        '                int(11)
            .ysCode = ""                    '                varchar(20)
            .subCode = ""                   '                varchar(20)
            .yCode = ""                     '                varchar(50)
            .ysName = ""                    '                varchar(100)
            .subName = ""                   '                varchar(100)
            .sampleType = ""                '                varchar(50)
            .Remark = ""                    '                varchar(100)
            .bizCode = ""                   '                varchar(20)
            .bizSubCode = ""                '                varchar(20)
            .bizRemark = ""                 '                varchar(100)
            .indate = ""                    '                varchar(19)
            .rcdate = ""                    '                varchar(19)
            .Status = 0                     '                int(11)
            .Extra1 = ""                    '                varchar(255)
            .Extra2 = ""                    '                varchar(255)
            .Extra3 = ""                    '                varchar(255)
        End With
    End Sub

    ''' <summary>
    ''' Holds one lab request header. AdmissionOrOutpatient is an Integer even though its column
    ''' comment says char(1), and every date and time field is a plain string.
    ''' </summary>
    Structure bizLabListRecord
        Dim ChartId As String               '                varchar(10)
        Dim hosNum As String                '                varchar(10)
        Dim ChartNumber As String           '                char(14)                []
        Dim WardNumber As String            '                char(14)
        Dim OrderNumber As String           '                varchar(20)
        Dim pName As String                 '                varchar(30)
        Dim PatientId As String             '                varchar(20)
        Dim Sex As String                   '                varchar(2)              []
        Dim Age As String                   '                varchar(4)
        Dim AdmissionOrOutpatient As Integer '               char(1)                 []1입원/0외래.
        Dim cText As String                 '                varchar(255)
        Dim barCode As String               '                varchar(20)
        Dim emrCode As String               '                varchar(20)
        Dim jubsuDate As String             '                date                    []접수날짜.
        Dim hsendTime As String             '                datetime
        Dim srecvTime As String             '                datetime
        Dim ssendTime As String             '                datetime
        Dim Status As Integer               '                Integer                    []0.
        Dim confFlag As String              '                char(2)                 []확인여부[Y/N/]
        Dim confDate As String              '                datetime
    End Structure
    ''' <summary>
    ''' Resets the lab header in place: AdmissionOrOutpatient and Status become 0, every other field
    ''' becomes "".
    ''' </summary>
    Public Sub bllRecordClear(ByRef bllR As bizLabListRecord)
        With bllR
            .ChartId = ""            '                varchar(10)
            .hosNum = ""            '                varchar(10)
            .ChartNumber = ""            '                char(14)                []
            .WardNumber = ""            '                char(14)
            .OrderNumber = ""            '                varchar(20)
            .pName = ""            '                varchar(30)
            .PatientId = ""            '                varchar(20)
            .Sex = ""            '                varchar(2)              []
            .Age = ""            '                varchar(4)
            .AdmissionOrOutpatient = 0            '                char(1)                 []1입원/0외래.
            .cText = ""            '                varchar(255)
            .barCode = ""            '                varchar(20)
            .emrCode = ""            '                varchar(20)
            .jubsuDate = ""            '                date                    []접수날짜.
            .hsendTime = ""            '                datetime
            .srecvTime = ""            '                datetime
            .ssendTime = ""            '                datetime
            .Status = 0            '                Integer                    []0.
            .confFlag = ""            '                char(2)                 []확인여부[Y/N/]
            .confDate = ""            '                datetime
        End With
    End Sub

    ''' <summary>
    ''' Holds one code line of a lab request. sCodeSeq is a String although its column is int(11),
    ''' and the three Auto fields are Doubles.
    ''' </summary>
    Structure bizCodeListRecord
        Dim ChartId As String               '                varchar(10)
        Dim hosNum As String                '                varchar(10)
        Dim ChartNumber As String           '                char(14)
        Dim WardNumber As String            '                char(14)
        Dim OrderNumber As String           '                varchar(20)
        Dim sCodeSeq As String              '                int(11)
        Dim bzCode As String                '                varchar(20)
        Dim sbzCode As String               '                varchar(20)
        Dim ocsCode As String               '                varchar(20)             []코드명칭치환될코드
        Dim socsCode As String              '                varchar(20)
        Dim ocsName As String               '                varchar(100)
        Dim ocsRem As String                '                varchar(100)
        Dim cMake As String                 '                char(1)                 []참조인식1/아니면0.
        Dim rResult As String               '                varchar
        Dim valData As String               '                varchar(50)
        Dim tfData As String                '                varchar(255)
        Dim desData As String               '                varchar
        Dim refData As String               '                varchar(20)
        Dim Remark As String                '                varchar(50)
        Dim urlData As String               '                varchar
        Dim urlType As String               '                varchar(30)
        Dim creDate As String               '                datetime
        Dim modDate As String               '                datetime
        Dim Status As Integer               '                int(11)
        Dim regCode As String                '                varchar
        Dim resultDate As String            '                datetime                []결과날짜.
        Dim gdAuto As Double                '                double(1,0신뢰도에대한
        Dim chAuto As Double                '                double(1,0자동차트수
        Dim laAuto As Double                '                double(1,0WL수신결과.
    End Structure
    ''' <summary>
    ''' Resets the code line in place: strings become "", while Status and the three Double fields
    ''' become 0.
    ''' </summary>
    Public Sub bclRecordClear(ByRef bclR As bizCodeListRecord)
        With bclR
            .ChartId = ""           '                varchar(10)
            .hosNum = ""           '                varchar(10)
            .ChartNumber = ""           '                char(14)
            .WardNumber = ""           '                char(14)
            .OrderNumber = ""           '                varchar(20)
            .sCodeSeq = ""           '                int(11)
            .bzCode = ""           '                varchar(20)
            .sbzCode = ""           '                varchar(20)
            .ocsCode = ""           '                varchar(20)             []코드명칭치환될코드
            .socsCode = ""           '                varchar(20)
            .ocsName = ""           '                varchar(100)
            .ocsRem = ""           '                varchar(100)
            .cMake = ""           '                char(1)                 []참조인식1/아니면0.
            .rResult = ""           '                varchar
            .valData = ""           '                varchar(50)
            .tfData = ""           '                varchar(255)
            .desData = ""           '                varchar
            .refData = ""           '                varchar(20)
            .Remark = ""           '                varchar(50)
            .urlData = ""           '                varchar
            .urlType = ""           '                varchar(30)
            .creDate = ""           '                datetime
            .modDate = ""           '                datetime
            .Status = 0           '                int(11)
            .regCode = ""           '                varchar
            .resultDate = ""           '                datetime                []결과날짜.
            .gdAuto = 0           '                double(1,0신뢰도에대한
            .chAuto = 0           '                double(1,0자동차트수
            .laAuto = 0           '                double(1,0WL수신결과.
        End With
    End Sub
    ''' <summary>
    ''' Pairs one lab header (bllR) with a dynamic array of its code lines (bclR).
    ''' </summary>
    Structure bizListRecord
        Dim bllR As bizLabListRecord
        Dim bclR() As bizCodeListRecord
    End Structure
    ''' <summary>
    ''' Returns a bizListRecord to a header with cleared fields and a code array holding exactly one
    ''' element.
    ''' </summary>
    Public Sub bzlRecordClear(ByRef bzlR As bizListRecord)
        ' The header is cleared through the ByRef routine, so the caller's own structure changes.
        bllRecordClear(bzlR.bllR)
        ' Erase drops every previous code line, so none survive into the next use of the record.
        Erase bzlR.bclR
        ' After Erase the array is Nothing, so ReDim Preserve simply allocates a fresh one-element
        ' array. Index 0 holds a default record whose strings are Nothing, not "", until
        ' bclRecordClear is run on it.
        ReDim Preserve bzlR.bclR(0)
    End Sub
    ''' <summary>
    ''' Builds a mapping-list record from a DataRow with bml_ column names. dR.Item throws for an
    ''' absent column, so the row must come from a query that selects all fourteen columns.
    ''' </summary>
    Public Function bmlReadFromRs(dR As DataRow) As bizMappingListRecord
        bmlReadFromRs = Nothing
        With bmlReadFromRs
            ' Clearing after the Nothing assignment gives every string field "" before the column
            ' reads fill it in.
            bmlRecordClear(bmlReadFromRs)
            ' Concatenating with "" turns a DBNull column into "" before CStr, and Trim strips
            ' padding; for example, a value stored as "A1   " yields "A1".
            .sutakKiho = Trim(CStr(dR.Item("bml_sutakkiho") & ""))
            .yoyangKiho = Trim(CStr(dR.Item("bml_yoyangkiho") & ""))
            .DateYmd = Trim(CStr(dR.Item("bml_ymd") & ""))
            ' Chasu goes through the same null-to-"" step, so a NULL bml_chasu becomes "" and
            ' CInt("") raises an InvalidCastException. A value such as " 3 " becomes 3.
            .Chasu = CInt(Trim(CStr(dR.Item("bml_chasu") & "")))
            .sutakName = Trim(CStr(dR.Item("bml_sutakname") & ""))
            .hosName = Trim(CStr(dR.Item("bml_hosname") & ""))
            .indate = Trim(CStr(dR.Item("bml_indate") & ""))
            .rcdate = Trim(CStr(dR.Item("bml_rcdate") & ""))
            .inUser = Trim(CStr(dR.Item("bml_inuser") & ""))
            .rcUser = Trim(CStr(dR.Item("bml_rcuser") & ""))
            ' Status is converted directly with no "" step, so the column must hold a number; a
            ' DBNull here also raises an InvalidCastException.
            .Status = CInt(dR.Item("bml_status"))
            .Extra1 = Trim(CStr(dR.Item("bml_etc1") & ""))
            .Extra2 = Trim(CStr(dR.Item("bml_etc2") & ""))
            .Extra3 = Trim(CStr(dR.Item("bml_etc3") & ""))
        End With
    End Function
    ''' <summary>
    ''' Returns the next Chasu for a given bml_ymd value, which is one more than the largest Chasu
    ''' already stored in bizmappinglist for that value.
    ''' </summary>
    Public Function bizChasuSeek(ByVal Ymd As String) As Integer

        Dim dbR As DataTable = Nothing
        Dim sql As String = ""

        bizChasuSeek = Nothing

        Try
            ' IFNULL turns the NULL that MAX gives for a date with no rows into 0, so the query
            ' yields one row in either case.
            sql = " SELECT IFNULL(MAX(bml_chasu), 0) AS chasu FROM bizmappinglist "
            ' Backslashes and single quotes in Ymd are doubled so the value stays inside the
            ' quoted literal; for example, a'b\c is sent as a''b\\c.
            sql = sql & " WHERE bml_ymd = '" & Replace(Replace(Ymd, "\", "\\"), "'", "''") & "' "

            ' My_SELECT runs the query on the shared myCon connection with WSREC.DBDir and returns
            ' the rows as a DataTable.
            dbR = My_SELECT(myCon, sql, WSREC.DBDir)
        Catch ex As Exception
            ' The SQL text goes to ErrLog2 and the exception is rethrown unchanged, so the caller
            ' still sees the failure and dbR is not read after an error.
            ErrLog2(sql, True)
            Throw
        End Try

        ' An empty result is treated as having no Chasu yet, which gives 1.
        If (dbR.Rows.Count = 0) Then
            bizChasuSeek = 1
        Else
            ' If the stored maximum is 3, the query returns 3 and the function returns 4. With no
            ' rows for the date, IFNULL gives 0 and the result is 1, and Val also reads "" as 0.
            ' The lookup says "Chasu" while the alias is chasu, and DataTable matches column names
            ' without regard to case by default.
            bizChasuSeek = CInt(Val(Trim(dbR.Rows(0).Item("Chasu") & "")) + 1)
        End If

        dbR = Nothing
    End Function
    ''' <summary>
    ''' Mapping-code counterpart of bmlReadFromRs, reading bmc_ columns; all twenty-one of them must
    ''' be present in the row.
    ''' </summary>
    Public Function bmcReadFromRs(dR As DataRow) As bizMappingCodeRecord
        bmcReadFromRs = Nothing
        With bmcReadFromRs
            ' Clearing first gives every string field "" before the column reads replace it.
            bmcRecordClear(bmcReadFromRs)
            .sutakKiho = Trim(CStr(dR.Item("bmc_sutakkiho") & ""))                 '                varchar(22)
            .yoyangKiho = Trim(CStr(dR.Item("bmc_yoyangkiho") & ""))                '                varchar(22)
            .DateYmd = Trim(CStr(dR.Item("bmc_ymd") & ""))                       '                varchar(10)
            ' Chasu, Seq and Status are converted straight from the column with no "" step, so a
            ' DBNull in any of them raises an InvalidCastException, while NULL text columns become
            ' "".
            .Chasu = CInt(dR.Item("bmc_chasu"))                      '                int(11)
            .Seq = CLng(dR.Item("bmc_seq"))                        '                int(11)
            .ysCode = Trim(CStr(dR.Item("bmc_yscode") & ""))                    '                varchar(20)
            .subCode = Trim(CStr(dR.Item("bmc_subcode") & ""))                   '                varchar(20)
            .yCode = Trim(CStr(dR.Item("bmc_ycode") & ""))                     '                varchar(50)
            .ysName = Trim(CStr(dR.Item("bmc_ysname") & ""))                    '                varchar(100)
            .subName = Trim(CStr(dR.Item("bmc_subname") & ""))                   '                varchar(100)
            .sampleType = Trim(CStr(dR.Item("bmc_sampletype") & ""))                '                varchar(50)
            .Remark = Trim(CStr(dR.Item("bmc_remark") & ""))                    '                varchar(100)
            .bizCode = Trim(CStr(dR.Item("bmc_bizcode") & ""))                   '                varchar(20)
            .bizSubCode = Trim(CStr(dR.Item("bmc_bizsubcode") & ""))                '                varchar(20)
            .bizRemark = Trim(CStr(dR.Item("bmc_bizremark") & ""))                 '                varchar(100)
            .indate = Trim(CStr(dR.Item("bmc_indate") & ""))                    '                varchar(19)
            .rcdate = Trim(CStr(dR.Item("bmc_rcdate") & ""))                    '                varchar(19)
            .Status = CInt(dR.Item("bmc_status"))                   '                int(11)
            .Extra1 = Trim(CStr(dR.Item("bmc_etc1") & ""))                      '                varchar(255)
            .Extra2 = Trim(CStr(dR.Item("bmc_etc2") & ""))                      '                varchar(255)
            .Extra3 = Trim(CStr(dR.Item("bmc_etc3") & ""))                      '                varchar(255)
        End With
    End Function


    ' 외부기관시스템 연계
    Public Function HLabLibMapServerSendParse(ByVal szData As String) As Boolean
        ' Sends szData to the remote lab-mapping web service and reports whether it answered TRUE
        ' in any letter case. There is no Try, so a SOAP or network failure raised by the call
        ' passes to the caller.
        Dim retStr As String = ""
        Dim httpX As New MSSOAPLib30.SoapClient30

        ' With ServerHTTPRequest set to True, the MSSOAP client sends its requests through its
        ' ServerXMLHTTP-based connector.
        httpX.ClientProperty("ServerHTTPRequest") = True
        ' A new client is created and the WSDL is fetched and parsed on every call, so each call
        ' pays that round trip before the real request.
        httpX.MSSoapInit("https://medi.bizment.kr/ELabService/elablibservice.asmx?WSDL", "", "", "")

        ' The result starts as True and is cleared only when the reply is not "TRUE".
        HLabLibMapServerSendParse = True
        retStr = httpX.HLabLibMapServerSendParse(szData)

        ' UCase makes the check case-insensitive, so "true" and "True" pass. An empty reply or any
        ' error text is shown through Msg and yields False.
        If UCase(retStr) <> "TRUE" Then
            Msg(retStr, MessageBoxButtons.OK, 1, "")
            HLabLibMapServerSendParse = False
        End If
    End Function
    ''' <summary>
    ''' Asks the service for data for yoyangKiho, ocsGroup and the sDate to eDate range, passing a
    ''' fixed "4" as the last argument. The raw reply is handed back through retMsg for the caller
    ''' to parse.
    ''' </summary>
    Public Function HLabLibMapServerReceiveParse(ByVal yoyangKiho As String, ByVal ocsGroup As String, ByVal sDate As String, ByVal eDate As String, Optional ByRef retMsg As String = "") As Boolean
        Dim httpX As New MSSOAPLib30.SoapClient30

        httpX.ClientProperty("ServerHTTPRequest") = True
        httpX.MSSoapInit("https://medi.bizment.kr/ELabService/elablibservice.asmx?WSDL", "", "", "")
        ' retMsg is overwritten with the reply, so whatever the caller passed in is lost.
        retMsg = httpX.HLabLibMapServerReceiveParse(yoyangKiho, ocsGroup, sDate, eDate, "4")
        httpX = Nothing
        ' Only a reply equal to "FALSE" in any letter case counts as failure and is shown through
        ' Msg. Every other reply, including an empty one, returns True, so callers must inspect
        ' retMsg for content.
        If UCase(retMsg) = "FALSE" Then
            Msg(retMsg, MessageBoxButtons.OK, 1, "")
            HLabLibMapServerReceiveParse = False
        Else
            HLabLibMapServerReceiveParse = True
        End If
    End Function

    ''' <summary>
    ''' Follows the same request pattern as HLabLibMapServerReceiveParse but without ocsGroup, and
    ''' retMsg here is required rather than optional.
    ''' </summary>
    Public Function HResultServerReceiveParse(ByVal yoyangKiho As String, ByVal sDate As String, ByVal eDate As String, ByRef retMsg As String) As Boolean

        Dim httpX As New MSSOAPLib30.SoapClient30

        httpX.ClientProperty("ServerHTTPRequest") = True
        httpX.MSSoapInit("https://medi.bizment.kr/ELabService/elablibservice.asmx?WSDL", "", "", "")
        ' The reply replaces retMsg whatever its content, and any exception from the SOAP call
        ' passes to the caller.
        retMsg = httpX.HResultServerReceiveParse(yoyangKiho, sDate, eDate, "4")
        httpX = Nothing
        ' Unlike the lab-map receive call, a "FALSE" reply is not shown to the user, so reporting
        ' it is left to the caller.
        If UCase(retMsg) = "FALSE" Then
            HResultServerReceiveParse = False
        Else
            HResultServerReceiveParse = True
        End If
    End Function

    ' 요양기관에서 처방코드의 외부기관 검사 코드 설정을 위해 데이터 서버 전송
    Public Function HRequestServerSendParse(ByVal szData As String) As Boolean
        ' Sends szData to the service's HRequestServerSendParse method; exceptions from the SOAP
        ' call are not caught here.
        Dim retStr As String = ""
        Dim httpX As New MSSOAPLib30.SoapClient30

        httpX.ClientProperty("ServerHTTPRequest") = True
        httpX.MSSoapInit("https://medi.bizment.kr/ELabService/elablibservice.asmx?WSDL", "", "", "")

        ' The result starts as True, and only the Case Else branch below sets it to False.
        HRequestServerSendParse = True
        retStr = httpX.HRequestServerSendParse(szData)

        ' A reply of TRUE in any letter case skips the code check entirely and keeps True.
        If UCase(retStr) <> "TRUE" Then
            ' The trimmed codes "1" through "4" fall into empty branches, so they also return True
            ' with no message. For example, a reply of " 2 " returns True silently, while "ERR"
            ' shows the error-code box and returns False.
            Select Case Trim(retStr)
                Case "1"
                Case "2"
                Case "3"
                Case "4"
                Case Else
                    MsgBox("에러코드 : " & retStr & "", vbInformation, "예 시 회 사 (주)")
                    HRequestServerSendParse = False
                    Exit Function
            End Select
        End If
    End Function

End Module
