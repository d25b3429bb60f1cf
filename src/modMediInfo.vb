' Builds the request text that a medication-guide lookup for one patient is sent with, in one of
' three formats chosen by the WSREC.Setup111 setting. PatientInfoSeek is the entry point: it reads
' patient, ward and prescriber data from a gdPrtRecord and, for format "1", serializes the
' prescription lines through KimsRxInfoStr. KimsRxInfoStr relies on YCodeSearch to map each
' internal drug code to the code valid on the prescription date, and on GetMaxChongto for the
' longest duration in the set.
Option Explicit On
Imports System.Runtime.Caching
Imports System.Web
Imports System.Net.Http
Imports System.Net.Http.Headers
Imports System.Security.Cryptography
Imports cspModCommon

Module modMediInfo

    ''' <summary>
    ''' Joins one segment per record with "|", so an empty array yields "". For records A (Chongto
    ''' 3) and B (Chongto 7) the output is "a::N:3::h:7:y::8|b::N:7::h:7:y::8", where a and b are
    ''' the looked-up codes. The fifth field of every segment is the maximum over all records, not
    ''' the record's own value.
    ''' </summary>
    Private Function KimsRxInfoStr(ByVal chpR() As chPrtRecord) As String
        Dim iCount As Integer = 0
        Dim sQuery As String = ""
        
        For Each _Rec In chpR
            Dim Yok As String = ""
            Dim sYak As String = YCodeSearch(_Rec.ysCode, _Rec.Ymd, Yok)

            Dim iMax = GetMaxChongto(chpR)
            Dim sTmp As String = ""
            sTmp = sYak & "::N:" & _Rec.Chongto & "::" & _Rec.Haesu & ":" & iMax & ":" & _Rec.Yongbup & "::8"
            If iCount = 0 Then
                sQuery = sTmp
            Else
                sQuery = sQuery + "|" & sTmp
            End If
            iCount = iCount + 1
        Next
        Return sQuery
    End Function
    ''' <summary>
    ''' Returns "" and sets Yakgu to "" when no row matches.
    ''' </summary>
    Public Function YCodeSearch(ByVal ysCode As String, ByVal Ymd As String,
                                Optional ByRef Yakgu As String = "") As String
        Dim sSql As String = " SELECT jk_ycode, ys_yakgu FROM ys, jk "
        sSql &= " WHERE ys_code = jk_code "
        ' Backslashes are doubled before quotes are doubled, so inputs are escaped for a backend
        ' that treats backslash as an escape character inside string literals.
        sSql &= " AND ys_code = '" & Replace(Replace(ysCode, "\", "\\"), "'", "''") & "'"
        sSql &= " And jk_ymd <= '" & Replace(Replace(Ymd, "\", "\\"), "'", "''") & "' "
        ' Picks the newest code row whose jk_ymd is on or before Ymd, so a prescription dated
        ' between two price-table revisions gets the earlier one.
        sSql &= " ORDER BY jk_ymd DESC LIMIT 1 "

        Dim dTable As DataTable = modCommon.My_SELECT(modCommon.myCon, sSql, modCommon.WSREC.DBDir)
        If dTable.Rows.Count = 0 Then
            YCodeSearch = ""
            Yakgu = ""
        Else
            ' Concatenating "" turns the cell into a string before Trim.
            YCodeSearch = Trim(dTable.Rows(0).Item("jk_ycode") & "")
            Yakgu = Trim(dTable.Rows(0).Item("ys_yakgu") & "")
        End If
        dTable = Nothing
    End Function
    ''' <summary>
    ''' An empty array exits with the Integer default, 0. For Chongto values 3, 7, 5 the result is
    ''' 7. A running value of 0 is replaced by the next record's value unconditionally.
    ''' </summary>
    Public Function GetMaxChongto(ByVal chp() As chPrtRecord) As Integer
        If chp.Count = 0 Then Exit Function
        Dim Chongto As Integer = 0
        For Each _Rec In chp
            If Chongto = 0 Then
                Chongto = _Rec.Chongto
            Else
                If _Rec.Chongto > Chongto Then
                    Chongto = _Rec.Chongto
                End If
            End If
        Next
        Return Chongto
    End Function
    ''' <summary>
    ''' Returns "" for any unrecognised Setup111 value.
    ''' </summary>
    Public Async Function PatientInfoSeek(gubun As String, medCout As Integer, ymd As String, gdpR As gdPrtRecord, orders As List(Of cspModCommon.Models.DrugOrder)) As Task(Of String)
        Dim yKiho = WKSREC(gdpR.Saup).Yoyangno
       
        Dim Setup11 As String = WSREC.Setup111
        Select Case Setup11
            Case "1"
                ' Without prescription lines there is nothing to serialize, so format "1" gives
                ' "".
                If gdpR.chp03R Is Nothing Then Return ""
                Dim chp03R() As chPrtRecord
                chp03R = gdpR.chp03R
                ' Fields are joined with vbCrLf as well as "&". Val plus "0000-00-00" turns
                ' "19800102" into "1980-01-02". Bscode is sliced into three substrings by fixed
                ' positions.
                Dim uri = String.Format("custid=YOUR_CUST_ID&CustNo={0}" & vbCrLf &
                                        "&menuid=mediguidesearch" & vbCrLf &
                                        "&patient={1}|{2}|{3}|{4}" & vbCrLf &
                                        "&Presc={5}|{6}|{7}||{8}|{9}|{10}|{11}||8" & vbCrLf &
                                        "&RxInfo={12}" & vbCrLf &
                                        "&cUse=1" & vbCrLf &
                                        "&HospitalName={13} ", yKiho, gdpR.Chart, Format(Val(gdpR.Birthday), "0000-00-00"), gdpR.Suname, gdpR.Sex, gdpR.JinMyung, gdpR.Auto, Format(Val(gdpR.Ymd), "0000-00-00"), Mid(gdpR.Bscode, 1, 3), Mid(gdpR.Bscode, 4, 4), Mid(gdpR.Bscode, 6, 2), doctorNameSeek(gdpR.Jinchal, ymd), KimsRxInfoStr(chp03R), WSREC.HosName)
                Return uri
            Case "2"
                ' gubun "1" selects the detail guide type and any other value selects the direct
                ' type. Free-text values are URL-encoded, while codes and dates are appended as
                ' they are. number, diseaseidx, filldate and pname are always sent empty.
                Return IIf(gubun = "1", "?Type=PATIENTGUIDEDETAIL", "?Type=PATIENTGUIDEDIRECT") _
                      & "&key=" & WKSREC(gdpR.Saup).Yoyangno _
                      & "&ckey=YOUR_CLIENT_KEY" _
                      & "&strname=" & HttpUtility.UrlEncode(gdpR.Suname) _
                      & "&sex=" & gdpR.Sex _
                      & "&age=" & gdpR.Nai _
                      & "&number=" _
                      & "&diseaseidx=" _
                      & "&hname=" & HttpUtility.UrlEncode(WKSREC(gdpR.Saup).SangHo) _
                      & "&doctor=" & HttpUtility.UrlEncode(doctorNameSeek(gdpR.Jinchal, ymd)) _
                      & "&ward=" & Mid(gdpR.Bscode, 1, 3) _
                      & "&wardnum=" & Mid(gdpR.Bscode, 4, 4) _
                      & "&department=" & HttpUtility.UrlEncode(ktNameSeek("16", gdpR.Kwamok)) _
                      & "&recipedate=" & ymd _
                      & "&filldate=" _
                      & "&enterdate=" & gdpR.sYmd _
                      & "&outdate=" & gdpR.eYmd _
                      & "&pname=" _
                      & "&count=" & medCout _
                      & "&preskey=" & gdpR.Chart
            Case "3"
                ' The key is fetched asynchronously on each call. A blank key shows a message box
                ' and returns "" instead of a request.
                Dim iKey = Await BaseListData.CsMedi.GetKey()
                If String.IsNullOrWhiteSpace(iKey) Then
                    Msg("약품정보 키가 설정되지 않았습니다. 관라자설정에 인증키를 등록해주세요..!!", MessageBoxButtons.OK, 1, "")
                    Return ""
                Else
                    Dim medi = New cspModCommon.Models.CsMediInfo() With
                        {
                            .Key = $"{iKey}",
                            .YKiho = yKiho,
                            .Chart = gdpR.Chart,
                            .Suname = gdpR.Suname,
                            .Birthday = sFormat(gdpR.Birthday, "0000-00-00"),
                            .Age = gdpR.Nai,
                            .Department = ktNameSeek("16", gdpR.Kwamok),
                            .DoctorName = doctorNameSeek(gdpR.Jinchal, ymd),
                            .HospitalName = WKSREC(gdpR.Saup).SangHo,
                            .Ward = CodeUtility.GetBsCodeStr(gdpR.Bscode),
                            .OrderDate = gdpR.sYmd,
                            .Orders = orders,
                            .Sex = gdpR.Sex
                        }

                    ' The model serializes itself, including the drug orders passed in by the
                    ' caller.
                    Return medi.ToUrlEncodedString

                End If
            Case Else
                Return ""
        End Select
    End Function

End Module
