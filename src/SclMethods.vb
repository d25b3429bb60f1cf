Imports System.Net.Http
Imports System.Net.Http.Headers
Imports Newtonsoft.Json.Linq

Partial Public Class RestApi
Partial Public Class SclGateway
    ''' <summary>
    ''' Sends one SclPatient per SendLab in a single request, after first awaiting CancelSendOrders
    ''' on the same list; the cancel's Boolean isn't checked, so registration goes out whatever it
    ''' returns.
    ''' </summary>
    Friend Async Function SendOrders(slList As List(Of SendLab)) As Task(Of Boolean)
        Dim api = New Api

        ' 환자별 데이터 계층화
        Dim slModel As New SclModel()
        Dim syPatients = New List(Of SclPatient)()
        Await CancelSendOrders(slList)
        For Each sl In slList

            ' The item name is LabMyung alone when it equals subMyung, else both joined by a
            ' slash, e.g. CBC and EDTA give CBC/EDTA.
            Dim isSame = sl.LabMyung = sl.subMyung
            Dim itemMyeong = If(isSame, $"{sl.LabMyung}", $"{sl.LabMyung}/{sl.subMyung}")

            ' OcsKey chAuto^laAuto is what GetResults splits to find the local rows; Seq carries
            ' laAuto as text.
            Dim patientDto = New SclPatient With {
                    .Ymd = sl.Ymd,
                    .Seq = CStr(sl.laAuto),
                    .ChartNo = sl.Chart,
                    .SuName = sl.Suname,
                    .Age = sl.Nai,
                    .Sex = sl.Sex,
                    .YsCode = sl.ysCode,
                    .YsMyung = itemMyeong,
                    .OcsKey = $"{sl.chAuto}^{sl.laAuto}",
                    .Jumin = sl.Jumin,
                    .BloodYmd = sl.bloodDate
                }

            syPatients.Add(patientDto)
        Next
        slModel.PatientList = syPatients
        ' TotalCnt always equals the number of entries in PatientList.
        slModel.TotalCnt = syPatients.Count

        Dim headers = New Dictionary(Of String, String) From {
            {"x-api-key", EncryptedApiKey}
        }

        Return Await api.SclSendOrdersAsync(Of SclModel)(SendUrl, slModel, headers)

    End Function
    ''' <summary>
    ''' Builds one cancel entry per SendLab with the same chAuto^laAuto key as SendOrders and posts
    ''' them all in one request through the same API call, returning its Boolean.
    ''' </summary>
    Friend Async Function CancelSendOrders(slList As List(Of SendLab)) As Task(Of Boolean)
        Dim api = New Api

        ' 환자별 데이터 계층화
        Dim scModel As New SclCancelModel()
        Dim syPatients = New List(Of SclPatientCancel)()
        For Each sl In slList

            Dim ptDto = New SclPatientCancel With {
                .HordDate = sl.Ymd,
                .HordNo = sl.laAuto,
                .HitemCode = sl.ysCode,
                .OcsKey = $"{sl.chAuto}^{sl.laAuto}"
            }

            syPatients.Add(ptDto)
        Next
        scModel.PatientList = syPatients
        scModel.TotalCnt = syPatients.Count

        Dim headers = New Dictionary(Of String, String) From {
            {"x-api-key", EncryptedApiKey}
        }

        Return Await api.SclSendOrdersAsync(Of SclCancelModel)(CancelUrl, scModel, headers)

    End Function


    ''' <summary>
    ''' Queries results between beginDate and endDate, sent as yyyyMMdd integers, and maps them to
    ''' outLabRecord rows; returns Nothing when no rows come back. sendState goes through Val, so a
    ''' non-numeric value becomes 0, like the default.
    ''' </summary>
    Friend Async Function GetResults(beginDate As Date, endDate As Date, Optional sendState As String = "0") As Task(Of List(Of outLabRecord))
        Dim api = New Api

        Dim query = New SclPatientRequest With {
                .ResultKind = 2,
                .DateKind = 1,
                .DateFrom = CInt(beginDate.ToString("yyyyMMdd")),
                .DateTo = CInt(endDate.ToString("yyyyMMdd")),
                .SendKind = Val(sendState)
            }

        Dim headers = New Dictionary(Of String, String) From {
            {"x-api-key", EncryptedApiKey}
        }

        Dim response = Await api.SclGetOrdersAsync(ResultUrl, query, headers, False)

        Dim results = response?.PatientList
        If results Is Nothing OrElse results?.Count <= 0 Then
            Return Nothing
        End If

        Dim olList = New List(Of outLabRecord)
        For Each olData In results
            Dim ol As New outLabRecord
            ol.Ymd = olData.HordDate
            ol.Chart = olData.ChartNo
            ol.Suname = olData.Suname
            ol.JupYmd = olData.HordDate
            ol.key1 = olData.BloodYmd ' 혈액채취일/연결식환경비에선 검체번호[8]
            ' Missing key parts leave chAuto or laAuto at their default; a key without ^ sets only
            ' chAuto.
            Dim splitCheck() As String = Split(olData.OcsKey, "^")
            If splitCheck.Length > 0 Then ol.chAuto = Val(splitCheck(0))
            If splitCheck.Length > 1 Then ol.laAuto = Val(splitCheck(1))

            ' Result and FResult are combined as in the BML GetResults: both present are joined
            ' with a space, and a blank one is dropped.
            Dim isEmptyRes = String.IsNullOrWhiteSpace(olData.Result)
            Dim isEmptyText = String.IsNullOrWhiteSpace(olData.FResult)
            ol.Values =
                    If(isEmptyRes AndAlso isEmptyText,
                       "",
                       If(isEmptyRes,
                          olData.FResult,
                          If(isEmptyText,
                             olData.Result,
                             $"{olData.Result} {olData.FResult}")))
            ' Digits from the first six characters of HordDate name the tables, so a HordDate
            ' starting with yyyyMM selects chyyyyMM and layyyyMM.
            Dim fdymd = New String(Left(ol.Ymd, 6).Where(Function(ch) Char.IsDigit(ch)).ToArray())
            Dim cModel = cspModCommon.ChData.GetModel($"ch{fdymd}", "ch_ymd", $"AND ch_auto = {ol.chAuto}")
            Dim lModel = cspModCommon.LaData.GetModel($"la{fdymd}", "la_dup, la_yscode, la_subcode, la_submyung, la_danwi, la_jungsang", $"AND la_auto = {ol.laAuto} AND la_chauto = {ol.chAuto} AND la_dc <> '1'")
            ol.Dup = lModel.dup
            ol.ysCode = lModel.yscode
            ol.ysMyung = olData.HItemName
            ol.subCode = lModel.subcode
            ol.subMyung = lModel.submyung
            ' Unit and reference range from the service win; the local la values fill in only when
            ' the service's are blank.
            ol.Danwi = If(String.IsNullOrWhiteSpace(olData.Unit), lModel.danwi, olData.Unit)
            ol.Jungsang = If(String.IsNullOrWhiteSpace(olData.KorRef), lModel.jungsang, olData.KorRef)
            ' No abnormal flag is read from the response; every record is marked 0.
            ol.abNormal = "0"
            ol.Endymd = olData.ConfDate
            olList.Add(ol)
        Next

        Return olList
    End Function

End Class
End Class
