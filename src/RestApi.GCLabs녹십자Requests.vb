Imports System.Net.Http.Headers
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq

Partial Public Class RestApi

    Partial Public Class GCLabs녹십자

        ''' <summary>
        ''' Builds one LabRequest per SendLab row and submits them all in a single call. When type
        ''' is "D", only rows whose Ymd equals today's date formatted as yyyyMMdd are kept, so a row
        ''' from an earlier day is skipped. The same type value is copied into every request's Type
        ''' field.
        ''' </summary>
        Friend Async Function SendOrders(slList As List(Of SendLab), Optional type As String = "NULL") As Task(Of Boolean)
            Dim retFunc As Boolean

            ' Every request built in the loop shares this one account and this one empty
            ' CustomInfo instance.
            Dim _account As New AccountInfo With {.Id = id, .Pwd = pwd}
            Dim _custom As New CustomInfo With {.Value1 = "", .Value2 = ""}
            Dim _reqList As New List(Of LabRequest)

            For Each sl As SendLab In slList
                Dim req As New LabRequest

                If type = "D" Then
                    Dim curDate = DateTime.Now
                    If curDate.ToString("yyyyMMdd") <> sl.Ymd Then Continue For
                End If

                req.HospitalNumber = sl.Chart
                req.PatientName = sl.Suname
                ' chAuto and laAuto are joined with a caret, so chAuto 12 and laAuto 345 become
                ' "12^345". GetResults splits the returned CustomerNumber on the same caret to
                ' recover both keys, so the two formats must stay in step.
                req.CustomerNumber = $"{sl.chAuto}^{sl.laAuto}"
                req.Gender = sl.Sex
                req.Age = sl.Nai
                ' Only the first seven characters of Jumin are sent.
                req.Ssn = Left(sl.Jumin, 7)
                req.CustomerItemCode = sl.ysCode
                req.CustomerItemName = sl.LabMyung
                req.SampleDate = sl.Ymd
                req.SampleCode = ""
                req.SampleName = sl.subMyung
                req.DoctorName = sl.Doctor
                req.Urivol = ""
                req.Location = sl.ByungSil
                req.Place = sl.Kwamok
                req.Number = ""
                req.Sequence = CStr(sl.laAuto)
                req.CustomerInfo = _custom
                req.CustomerManagedNumber = CStr(sl.gdAuto)
                req.Type = type

                _reqList.Add(req)
            Next

            Dim gcl As New GCLabsModel With {.Account = _account, .Requestlist = _reqList}

            ' When the date filter drops every row, no call is made and the function returns
            ' False.
            If gcl.Requestlist.Count > 0 Then
                Dim response As ResponseDto = Await New Api().SubmitLabRequestAsync(UrlSetResult, gcl)
                If Not response Is Nothing Then
                    ' The call succeeds only when the server's Success count equals the number of
                    ' requests sent and Detail is empty. For example, 3 sent with Success 3 but
                    ' one Detail entry gives False. A null response also leaves False.
                    retFunc = response.Result.Success = gcl.Requestlist.Count AndAlso response.Result.Detail.Count = 0
                End If
            End If

            Return retFunc

        End Function
        ''' <summary>
        ''' Posts the date range as yyyyMMdd, with sendState as DownType, and maps each returned row
        ''' to an outLabRecord, filling missing fields from the monthly ch and la tables. It returns
        ''' Nothing, not an empty list, when there is no response or no Result.
        ''' </summary>
        Friend Async Function GetResults(beginDate As Date, endDate As Date, Optional sendState As String = "N") As Task(Of List(Of outLabRecord))
            Dim _account As New AccountInfo With {.Id = id, .Pwd = pwd}
            Dim _search As New SearchInfo
            _search.StartDate = beginDate.ToString("yyyyMMdd")
            _search.EndDate = endDate.ToString("yyyyMMdd")
            _search.DownType = sendState

            Dim dto = New GCLabResult With {.Account = _account, .Search = _search}
            Dim response As GCLabResponse = Await New Api().FetchLabResultsAsync(UrlGetResult, dto)
            Dim results = response?.Result
            If results Is Nothing Then
                Return Nothing
            End If

            Dim olList = New List(Of outLabRecord)
            For Each olData In results
                Dim ol As New outLabRecord
                ol.labRegDate = olData.InspectionDate
                ol.gdAuto = Val(olData.CustomerManagedNumber)
                ol.Chart = olData.HospitalNumber
                ol.Suname = olData.PatientName
                ol.key3 = olData.RequestNumber
                ol.key4 = olData.ItemCode
                ol.key5 = olData.PrtYN

                ol.labTestCode = olData.LabGubn
                ' Reverses the caret key built in SendOrders: "12^345" gives chAuto 12 and laAuto
                ' 345, read from indexes 0 and 1 through modCommon.get.
                Dim splitCheck() As String = Split(olData.CustomerNumber, "^")
                ol.chAuto = Val(modCommon.get(splitCheck, 0))
                ol.laAuto = Val(modCommon.get(splitCheck, 1))
                ' The first six characters of RequestDate (yyyyMM) choose the monthly tables, so a
                ' request dated in that month is looked up in chyyyyMM and layyyyMM.
                Dim ymd As String = Left(olData.RequestDate, 6)
                Dim chModel = ChData.GetModel($"ch{ymd}", "ch_ymd", $"AND ch_auto = {ol.chAuto}")
                Dim laModel = LaData.GetModel($"la{ymd}", "la_dup, la_yscode, la_subcode, la_submyung, la_danwi, la_jungsang", $"AND la_auto = {ol.laAuto} AND la_chauto = {ol.chAuto} AND la_dc <> '1'")
                ol.labRegNo = laModel.dup
                ol.Ymd = olData.RequestDate
                ol.Dup = laModel.dup
                ol.ysCode = olData.CustomerItemCode
                ol.ysMyung = olData.CustomerItemName
                ol.subCode = laModel.subcode
                ol.subMyung = laModel.submyung
                ' A Judge of H or L marks the record abnormal ("1"); any other value, including
                ' empty, gives "0".
                ol.abNormal = If(olData.Judge = "H" OrElse olData.Judge = "L", "1", "0")
                ol.Values = olData.LabResult
                ' The lab's Reference and Unit take priority, and the stored la row value is used
                ' only when the lab sends an empty one.
                ol.Jungsang = If(String.IsNullOrEmpty(olData.Reference), laModel.jungsang, olData.Reference)
                ol.Danwi = If(String.IsNullOrEmpty(olData.Unit), laModel.danwi, olData.Unit)
                ' InspectionDate and InspectionTime are concatenated and passed through sFormat
                ' with a 14-digit mask.
                ol.Endymd = $"{modCommon.sFormat($"{olData.InspectionDate}{olData.InspectionTime}", "00000000000000")}"
                ol.sendState = olData.PrtYN
                olList.Add(ol)
            Next

            Return olList
        End Function
        ''' <summary>
        ''' Sends one status-change request per record, keyed by key3 and key4 as GetResults filled
        ''' them (RequestNumber and ItemCode), each marking Result "Y". All requests run
        ''' concurrently, and an empty list makes no calls. Responses are not inspected, but Await
        ''' Task.WhenAll rethrows if any request faults.
        ''' </summary>
        Friend Async Function SetResults(olList As List(Of outLabRecord)) As Task

            If olList.Count = 0 Then
                Return
            End If

            Dim api = New Api
            Dim tasks = New List(Of Task)
            For Each ol In olList
                Dim _account As New Account With {.Id = id, .Pwd = pwd}
                Dim _search As New Search
                _search.RequestNumber = ol.key3
                _search.ItemCode = ol.key4
                _search.Result = "Y"
                Dim dto = New StatusChangeDto With {.Account = _account, .Search = _search}
                tasks.Add(api.FetchChangeResultsAsync(UrlConfirmRst, dto))
            Next

            Await Task.WhenAll(tasks)

        End Function

    End Class
End Class
