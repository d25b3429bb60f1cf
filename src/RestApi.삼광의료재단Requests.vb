Imports System.Net
Imports Newtonsoft.Json.Linq

Partial Public Class RestApi
    Partial Public Class 삼광의료재단


        ''' <summary>
        ''' Fetches a token only when the shared headers have no usable first value, then builds one
        ''' CancelOrderDetail per row. It returns True whenever the API gives a non-null response.
        ''' Because the caller's dictionary is modified in place, a token added here is reused by
        ''' the caller.
        ''' </summary>
        Friend Async Function SendOrdersCancel(slList As List(Of SendLab), api As Api, headers As Dictionary(Of String, String)) As Task(Of Boolean)
            ' FirstOrDefault on an empty dictionary yields a default pair whose Value is Nothing,
            ' so an empty dictionary also triggers a token fetch.
            If headers?.FirstOrDefault().Value Is Nothing Then
                Dim _token As String = Await GetAccessToken()

                If String.IsNullOrWhiteSpace(_token) Then
                    Return False
                End If

                ' Clearing first keeps Dictionary.Add from throwing on a duplicate key when an
                ' Authorization entry already exists with a null value.
                headers.Clear()
                headers.Add("Authorization", $"bearer {_token}")
            End If

            Dim cxlDto As New CancelOrderModel
            cxlDto.HospitalCode = $"{id}"
            Dim cancelOrders As New List(Of CancelOrderDetail)
            For Each sl In slList
                ' The order date comes from the ch row in the month table named by the first six
                ' characters of Ymd, formatted through the "0000-00-00" mask.
                Dim cha = cspModCommon.ChData.GetModel($"ch{Left(sl.Ymd, 6)}", "ch_ymd, ch_indate", $"AND ch_auto = {sl.chAuto}")
                Dim detailCxl As New CancelOrderDetail
                detailCxl.OrderDate = cspModCommon.modCommon.sFormat(cha.ymd, "0000-00-00")
                ' OrderNo and ChartNo are both the chart number, matching how SendOrders fills
                ' them, so cancel entries line up with sent orders.
                detailCxl.OrderNo = sl.Chart
                detailCxl.ChartNo = sl.Chart
                detailCxl.PatientName = sl.Suname
                detailCxl.TestCode = sl.ysCode
                cancelOrders.Add(detailCxl)
            Next
            cxlDto.CancelOrders = cancelOrders
            Dim response2 = Await api.SendOrdersCancelAsync(UrlCancelOrders, cxlDto, headers)
            Return Not response2 Is Nothing
        End Function

        ''' <summary>
        ''' Fetches a token, issues a cancel for the same rows, then sends one PatientInfo per
        ''' chart. slList must be non-empty, since its first row supplies the institution number.
        ''' </summary>
        Friend Async Function SendOrders(slList As List(Of SendLab)) As Task(Of Boolean)
            Dim api = New Api
            Dim headers = New Dictionary(Of String, String)
            Dim _token As String = Await GetAccessToken()

            If String.IsNullOrWhiteSpace(_token) Then
                Return False
            End If

            headers.Add("Authorization", $"bearer {_token}")

            ' The cancel result is not checked, so a failed cancel does not stop the new orders
            ' from being sent.
            Await SendOrdersCancel(slList, api, headers)

            Dim sendLabModel As New PatientRequest
            sendLabModel.InstitutionNo = slList.FirstOrDefault.yoyangKiho
            sendLabModel.HospitalCode = $"{id}" '기관코드 4자리
            Dim patientInfos As List(Of PatientInfo) = New List(Of PatientInfo)

            ' 환자별 데이터 계층화
            Dim groupPatSlList = slList.GroupBy(Function(sl) sl.Chart).Select(Function(g) g.First()).ToList()

            For Each group In groupPatSlList
                Dim ptChModel = cspModCommon.ChData.GetModel($"ch{Left(group.Ymd, 6)}", "ch_ymd, ch_indate", $"AND ch_auto = {group.chAuto}")

                Dim patientInfo As New PatientInfo
                patientInfo.OrderDate = cspModCommon.modCommon.sFormat(ptChModel.ymd, "0000-00-00")
                patientInfo.OrderNo = group.Chart
                patientInfo.ChartNo = group.Chart
                patientInfo.PatientName = group.Suname
                patientInfo.BirthDate = cspModCommon.modCommon.sFormat(group.birthDay, "0000-00-00")
                patientInfo.IdentificationNo = Left(group.Jumin, 7)
                patientInfo.Gender = group.Sex
                patientInfo.Age = group.Nai
                patientInfo.Dept = group.Kwamok
                patientInfo.Ward = group.ByungSil
                patientInfo.DoctorName = group.Doctor
                ' ch_indate must be exactly yyyyMMddHHmmss, or ParseExact throws a
                ' FormatException; a Nothing provider means the current culture is used.
                Dim dtDrawDate = DateTime.ParseExact(ptChModel.indate, "yyyyMMddHHmmss", Nothing) ' 병원 혈액검체 Collected Time
                patientInfo.SampleDrawDateTime = dtDrawDate.ToString("yyyy-MM-dd HH:mm:ss")

                ' 환자에 맞는 슬랩 검사정보 불러오기
                Dim slTestInfos = New List(Of TestInfo)
                ' Collects every row for this chart, whatever its Ymd, so the tests of one patient
                ' land in a single PatientInfo.
                Dim testLaModels = slList.Where(Function(x) x.Chart = group.Chart).ToList()
                For Each laModel In testLaModels
                    Dim dbLaModel = cspModCommon.LaData.GetModel($"la{Left(laModel.Ymd, 6)}", "la_indate", $"AND la_auto = {laModel.laAuto} AND la_chauto = {laModel.chAuto} AND la_dc <> '1'")
                    Dim testinfo As New TestInfo
                    testinfo.SampleNo = $"{laModel.chAuto}^{laModel.laAuto}"
                    testinfo.TestCode = laModel.ysCode ' 고객측 원내코드
                    testinfo.TestName = laModel.LabMyung
                    testinfo.SampleCode = laModel.subCode
                    testinfo.SampleName = laModel.subMyung
                    testinfo.Comment = ""
                    ' Fix truncates toward zero before CInt converts the value.
                    testinfo.Sequence = CInt(Fix(laModel.laAuto))
                    Dim oDateTime = DateTime.ParseExact(dbLaModel.indate, "yyyyMMddHHmmss", Nothing) ' 병원 검체 Collected Time
                    ' The source timestamp has only seconds precision, so the fff part is always
                    ' "000".
                    testinfo.OrderDateTime = oDateTime.ToString("yyyy-MM-dd HH:mm:ss.fff")

                    slTestInfos.Add(testinfo)
                Next
                patientInfo.TestInfos = slTestInfos

                patientInfos.Add(patientInfo)
            Next
            sendLabModel.PatientInfos = patientInfos

            ' 파라미터 salModel 통해 데이터 http post
            Dim _response = Await api.SendOrderAsync(UrlSendOrder, sendLabModel, headers)
            If Not _response Is Nothing Then
                Return True
            End If

            Return False

        End Function

        ''' <summary>
        ''' Returns Nothing when no token is obtained, and an empty list when the response carries
        ''' no PatientInfos.
        ''' </summary>
        Friend Async Function GetResults(beginDate As Date, endDate As Date, Optional sendState As String = "N") As Task(Of List(Of outLabRecord))
            Dim api = New Api
            Dim headers = New Dictionary(Of String, String)
            Dim _token As String = Await GetAccessToken()

            If String.IsNullOrWhiteSpace(_token) Then
                Return Nothing
            End If

            headers.Add("Authorization", $"bearer {_token}")

            Dim dto As New ResultRequestModel
            dto.HospitalCode = $"{id}"
            dto.ResultBeginDate = beginDate.ToString("yyyy-MM-dd")
            dto.ResultEndDate = endDate
            dto.ResultState = sendState

            Dim response As ResultResponseModel = Await api.GetOrderAsync(UrlGetResult, dto, headers)
            Dim patientInfos = response?.PatientInfos
            Dim olList = New List(Of outLabRecord)
            If patientInfos Is Nothing Then
                Return olList
            End If
            For Each pt In patientInfos
                Dim ptlol As New outLabRecord
                For Each rst In pt.Results
                    ' RegistDate with its dashes removed becomes JupYmd, and its first six digits
                    ' select the ch and la month tables below.
                    ptlol.JupYmd = pt.RegistDate.Replace("-", "")
                    ptlol.Chart = pt.ChartNo
                    ptlol.Suname = pt.PatientName
                    ' SampleNo returns the chAuto^laAuto key that SendOrders placed in
                    ' TestInfo.SampleNo.
                    Dim splitCheck() As String = Split(rst.SampleNo, "^")
                    ptlol.chAuto = Val(modCommon.[get](splitCheck, 0))
                    ptlol.laAuto = Val(modCommon.[get](splitCheck, 1))
                    Dim fdYmd = New String(Left(ptlol.JupYmd, 6).Where(Function(ch) Char.IsDigit(ch)).ToArray())
                    Dim chModel = ChData.GetModel($"ch{fdYmd}", "ch_ymd", $"AND ch_auto = {ptlol.chAuto}")
                    Dim laModel = LaData.GetModel($"la{fdYmd}", "la_dup, la_yscode, la_subcode, la_submyung, la_danwi, la_jungsang", $"AND la_auto = {ptlol.laAuto} AND la_chauto = {ptlol.chAuto} AND la_dc <> '1'")
                    ptlol.labRegDate = pt.SmlRegistDate.Replace("-", "")
                    ptlol.labRegNo = pt.SmlRegistNo
                    ptlol.labTestCode = rst.SmlTestCode
                    ptlol.Ymd = chModel.ymd
                    ptlol.Dup = laModel.dup
                    ptlol.ysCode = laModel.yscode
                    ptlol.ysMyung = rst.TestName
                    ptlol.subCode = laModel.subcode
                    ptlol.subMyung = laModel.submyung
                    ptlol.Jungsang = rst.RefVal
                    ' LowHigh H or L becomes "1", and anything else becomes "0".
                    ptlol.abNormal = If(rst.LowHigh = "H" OrElse rst.LowHigh = "L", "1", "0")
                    ptlol.Danwi = If(String.IsNullOrEmpty(rst.Unit), laModel.danwi, rst.Unit)
                    ptlol.Endymd = $"{rst.ReportDate.Replace("-", "")}"
                    Dim isEmptyRes = String.IsNullOrWhiteSpace(rst.Result)
                    Dim isEmptyText = String.IsNullOrWhiteSpace(rst.TextResult)
                    ' If both results are blank the value is empty; if one is blank the other is
                    ' used alone; if both are present they are joined with a space, so "5.2" and
                    ' "Normal" become "5.2 Normal".
                    ptlol.Values =
                        If(isEmptyRes AndAlso isEmptyText,
                           "",
                           If(isEmptyRes,
                              rst.TextResult,
                              If(isEmptyText,
                                 rst.Result,
                                 $"{rst.Result} {rst.TextResult}")))
                    olList.Add(ptlol)

                Next
            Next
            Return olList

        End Function

        ''' <summary>
        ''' Builds one TestInfoModel per record from Ymd, Endymd, key2 and key3, then sends a single
        ''' status change. An empty list returns before any call.
        ''' </summary>
        Friend Async Function SetResults(olList As List(Of outLabRecord)) As Task

            If olList.Count = 0 Then
                Return
            End If

            Dim api = New Api

            Dim headers As Dictionary(Of String, String)
            Dim dto As TestInfoRequest

            '  환자에 맞는 슬랩 검사정보 불러오기
            Dim slTestInfos = New List(Of TestInfoModel)
            For Each ol In olList
                Dim dto1 As New TestInfoModel
                dto1.SmlRegistDate = cspModCommon.modCommon.sFormat(ol.Ymd, "0000-00-00")
                dto1.SmlRegistNo = ol.key2
                dto1.SmlReportDate = cspModCommon.modCommon.sFormat(ol.Endymd, "0000-00-00")
                dto1.SmlTestCode = ol.key3
                dto1.SmlTestSubCode = ""
                slTestInfos.Add(dto1)
            Next

            dto = New TestInfoRequest
            dto.HospitalCode = $"{id}"
            dto.TestInfos = slTestInfos

            headers = New Dictionary(Of String, String)
            ' The token is requested only after the request body is built. A blank token means
            ' nothing is sent and no error is raised.
            Dim _token As String = Await GetAccessToken()

            If Not String.IsNullOrWhiteSpace(_token) Then
                headers.Add("Authorization", $"bearer {_token}")
                Dim myTask = api.SendChangeStatusAsync(UrlResultState, dto, headers)

                Await myTask

            End If

        End Function

        ''' <summary>
        ''' Always calls the login endpoint first, then passes the returned token to
        ''' CacheService.GetOrRefresh, keyed by id with a 50-minute lifetime. Whatever the cache
        ''' returns is what the callers put in the bearer header.
        ''' </summary>
        Friend Async Function GetAccessToken() As Task(Of String)
            Dim info As New Info
            info.Id = id
            info.Pwd = pwd
            Dim api As New Api
            Dim cached As CachedToken = Await api.GetAccessTokenAsync(UrlLoginToken, info)
            Return CacheService.GetOrRefresh(Of String)(id, cached?.Token, TimeSpan.FromMinutes(50))
        End Function

    End Class

End Class
