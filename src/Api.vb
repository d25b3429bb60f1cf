' Wraps outbound calls to several external lab-order services, sending SOAP envelopes to one and
' JSON posts with optional headers to the others, and turns each outcome into a value the calling
' screens can test. Each public method sends at most one request through ApiBase. It then returns
' the deserialized response, or a success flag derived from a status code or response counters. On
' a caught exception it logs the URL and request and returns False or Nothing. Several methods
' also show a message box through Msg, so they expect to run where a UI can show one. No state is
' kept between calls; the only shared piece is the private WithoutPasswords helper that builds log
' text.
Imports miteNo.BmlModel.Request
Imports miteNo.BmlModel.Request.CancelResponse
Imports miteNo.BmlModel.Response
Imports miteNo.BmlModel.Response.ChartOrderList
Imports cspModCommon.modCommon
Imports Newtonsoft.Json

''' <summary>
''' Each method wraps one lab API call. Failures are logged with the URL and, apart from the token
''' request, the request serialized as indented JSON (passwords blanked), then returned as False or Nothing. No exception escapes to the caller, so
''' every result must be checked before use.
''' </summary>
Public Class Api
    ''' <summary>
    ''' The request as indented JSON for the error log, with its password fields ("pwd", "password",
    ''' "UserPW") blanked.
    ''' </summary>
    Private Shared Function WithoutPasswords(data As Object) As String
        ' JObject.FromObject needs a non-null object, so Nothing goes straight to the serializer
        ' and the log gets its text for null.
        If data Is Nothing Then Return JsonConvert.SerializeObject(data, Formatting.Indented)
        ' This builds a separate JSON tree from the request, so blanking values below changes only
        ' the log text and not the object that was sent.
        Dim j = Newtonsoft.Json.Linq.JObject.FromObject(data)
        ' ToList takes a snapshot of every property before any value is replaced, so the edits do
        ' not disturb the walk. Descendants reaches nested objects and array items as well as
        ' top-level properties.
        For Each p In j.Descendants().OfType(Of Newtonsoft.Json.Linq.JProperty)().ToList()
            ' Names are lowered before the match, so "Pwd" or "UserPW" also match. The key stays
            ' in place and only its value becomes an empty string, whatever its type; for example
            ' {"UserPW":"x","id":"a"} is logged with "UserPW": "" and "id": "a".
            If {"pwd", "password", "userpw"}.Contains(p.Name.ToLower()) Then p.Value = ""
        Next
        Return j.ToString(Formatting.Indented)
    End Function
    Public Async Function SendRemoveChartOrderListAsync(url As String, data As BmlModel.SoapEnvelopeCancel) As Task(Of Boolean)
        Try
            ' This overload yields only the HTTP status code, and no response body is read for a
            ' cancel.
            Dim statusCode As Integer = Await ApiBase.HttpPostSoapAsync(url, data)

            ' Any 2xx or 3xx status counts as accepted: 204 gives True, while 404 or 500 give
            ' False without a log entry.
            If statusCode >= 200 AndAlso statusCode < 400 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Net.Http.HttpRequestException
            ErrLog2($"(Exception) URL : {url} Class : {WithoutPasswords(data)} {ex.Message}", False)
            Return False
        Catch ex As MyException
            ErrLog2($"(Exception) URL : {url} Class : {WithoutPasswords(data)} {ex.Message}", False)
            Return False
        Catch ex As Exception
            ErrLog2($"(Exception) URL : {url} Class : {WithoutPasswords(data)} {ex.Message}", False)
            Return False
        End Try
    End Function

    Public Async Function SendGetListChartOrderAsync(url As String, data As BmlModel.SoapEnvelopeOrder) As Task(Of BmlModel.SoapEnvelopeResult)
        Dim result As BmlModel.SoapEnvelopeResult
        Try
            ' The generic overload deserializes the SOAP reply into SoapEnvelopeResult, and it is
            ' returned with no status check. Callers get Nothing only when an exception was
            ' caught.
            result = Await ApiBase.HttpPostSoapAsync(Of BmlModel.SoapEnvelopeOrder, BmlModel.SoapEnvelopeResult)(url, data)
            Return result
        Catch ex As Net.Http.HttpRequestException
            ErrLog2($"(Exception) URL : {url} Class : {WithoutPasswords(data)} {ex.Message}", False)
            Return Nothing
        Catch ex As MyException
            ErrLog2($"(Exception) URL : {url} Class : {WithoutPasswords(data)} {ex.Message}", False)
            Return Nothing
        Catch ex As Exception
            ErrLog2($"(Exception) URL : {url} Class : {WithoutPasswords(data)} {ex.Message}", False)
            Return Nothing
        End Try
    End Function

    Public Async Function SendSetDownloadCenterRegistListAsync(url As String, data As BmlModel.SoapEnvelopeDownload) As Task(Of Boolean)
        Try
            Dim result As BmlModel.ReSoapEnvelopeDownload = Await ApiBase.HttpPostSoapAsync(Of BmlModel.SoapEnvelopeDownload, BmlModel.ReSoapEnvelopeDownload)(url, data)
            ' Success means a RegistChartOrderResult above zero: 3 gives True, and 0 or a negative
            ' value gives False. If Body or Response is missing, the resulting exception lands in
            ' the handlers below and also yields False.
            Return result.Body.Response.RegistChartOrderResult > 0
        Catch ex As Net.Http.HttpRequestException
            ErrLog2($"(Exception) URL : {url} Class : {WithoutPasswords(data)} {ex.Message}", False)
            Return False
        Catch ex As MyException
            ErrLog2($"(Exception) URL : {url} Class : {WithoutPasswords(data)} {ex.Message}", False)
            Return False
        Catch ex As Exception
            ErrLog2($"(Exception) URL : {url} Class : {WithoutPasswords(data)} {ex.Message}", False)
            Return False
        End Try
    End Function

#Region "SCL Api"

    ''' <summary>
    '''     검체전송(sample)
    ''' </summary>
    ''' <param name="url"></param>
    ''' <param name="data"></param>
    ''' <param name="headers"></param>
    ''' <typeparam name="T"></typeparam>
    ''' <returns>true:총건과 성공건이 같고, 에러건이 없는 경우</returns>
    Public Async Function SclSendOrdersAsync(Of T)(url As String, data As T, Optional headers As Dictionary(Of String, String) = Nothing) As Task(Of Boolean)
        ' This starts as Nothing so that data of any type other than the two models below leaves
        ' it unset and ends in the False return.
        Dim result As SclResponse = Nothing
        Try
            ' 의뢰, 취소 전송
            If TypeOf data Is SclModel Then
                Dim req As SclModel = TryCast(data, SclModel)
                If req Is Nothing Then
                    Return False
                End If

                ' The fourth argument is fixed to True here, while SclGetOrdersAsync passes its
                ' useBodyEncrypt option in the same position.
                result = Await ApiBase.SCLPostAsync(Of SclModel, SclResponse)(url, req, headers, True)
            ElseIf TypeOf data Is SclCancelModel Then
                Dim req As SclCancelModel = TryCast(data, SclCancelModel)
                If req Is Nothing Then
                    Return False
                End If
                result = Await ApiBase.SCLPostAsync(Of SclCancelModel, SclResponse)(url, req, headers, True)
            End If

            If result Is Nothing Then
                Return False
            End If

            ' With TotalCnt 5, SuccCnt 5 and an empty ErrorMsg the result is True. SuccCnt 4 gives
            ' False, and so do equal counts with any non-blank message. Since result is known
            ' non-null here, the ?. lookups always yield values and the nullable Boolean converts
            ' to a plain Boolean on return.
            Dim isSended As Boolean? = (result?.TotalCnt = result?.SuccCnt AndAlso
                                        String.IsNullOrWhiteSpace(result?.ErrorMsg))
            Return isSended
        Catch ex As Net.Http.HttpRequestException
            ErrLog2($"(Exception) URL : {url} Class : {JsonConvert.SerializeObject(data, Formatting.Indented)} {ex.Message}", False)
            Return False
        Catch ex As MyException
            ' Only API error codes 500, 501, 520 and 530 are written to the log; any other code
            ' returns False with no log entry.
            Select Case ex.ApiError.Code
                Case 500, 501, 520, 530
                    ErrLog2($"(Exception) URL : {url} Class : {JsonConvert.SerializeObject(data, Formatting.Indented)} [{ex.ApiError.Code} : {ex.ApiError.ErrorMsg})]", False)
            End Select

            Return False
        Catch ex As Exception
            ErrLog2($"(Exception) URL : {url} Class : {JsonConvert.SerializeObject(data, Formatting.Indented)} {ex.Message}", False)
            Return False
        End Try
    End Function

    ''' <summary></summary>
    ''' <param name="url"></param>
    ''' <param name="data"></param>
    ''' <param name="headers"></param>
    ''' <param name="useBodyEncrypt"></param>
    ''' <returns></returns>
    Friend Async Function SclGetOrdersAsync(url As String, data As SclPatientRequest, headers As Dictionary(Of String, String), Optional useBodyEncrypt As Boolean = False) As Task(Of SclResultResponse)
        Try
            ' The response is returned as received, with no count or error check, so the caller
            ' must inspect it.
            Dim result As SclResultResponse = Await ApiBase.SCLPostAsync(Of SclPatientRequest, SclResultResponse)(url, data, headers, useBodyEncrypt)

            Return result
        Catch ex As Net.Http.HttpRequestException
            ErrLog2($"(Exception) URL : {url} Class : {JsonConvert.SerializeObject(data, Formatting.Indented)} {ex.Message}", False)
            Return Nothing
        Catch ex As MyException
            ' This uses the same code filter as SclSendOrdersAsync, and other codes return Nothing
            ' silently.
            Select Case ex.ApiError.Code
                Case 500, 501, 520, 530
                    ErrLog2($"(Exception) URL : {url} Class : {JsonConvert.SerializeObject(data, Formatting.Indented)} [{ex.ApiError.Code} : {ex.ApiError.ErrorMsg})]", False)
            End Select

            Return Nothing
        Catch ex As Exception
            ErrLog2($"(Exception) URL : {url} Class : {JsonConvert.SerializeObject(data, Formatting.Indented)} {ex.Message}", False)

            Return Nothing
        End Try
    End Function

#End Region

#Region "지오시스템"

    ''' <summary></summary>
    ''' <param name="url"></param>
    ''' <param name="data"></param>
    ''' <returns></returns>
    Public Async Function SubmitLabRequestAsync(url As String, data As GCLabsModel) As Task(Of ResponseDto)
        Try
            Dim result As ResponseDto = Await ApiBase.PostAsync(Of GCLabsModel, ResponseDto)(url, data, Nothing)
            ' A header status outside 0 to 299 marks an API-level failure: -1 or 400 fail, and 200
            ' passes.
            Dim isApiError As Boolean = result.Header.Status.Code < 0 OrElse result.Header.Status.Code > 299
            ' Result.Error above zero marks item-level errors even when the header status is in
            ' range. When both conditions hold, the API-level throw comes first.
            Dim isResultError As Boolean = result.Result.Error > 0

            If isApiError Then
                Throw New MyException(result, result.Header.Status.Message)
            End If

            If isResultError Then
                ' The shown message is the first Detail entry's, so a positive Error expects at
                ' least one entry. An empty list makes the Message access throw, and the general
                ' Exception handler then catches that.
                Throw New MyException(result, result.Result.Detail.FirstOrDefault.Message)
            End If

            Return result
        Catch ex As MyException
            ' The handler tests the status again to tell which throw fired. An in-range status
            ' means item errors: the first detail message is shown, then every entry is logged
            ' with its CustomerItemCode. An out-of-range status shows the header message and logs
            ' its code, message and Count.
            If ex.Response.Header.Status.Code >= 0 AndAlso ex.Response.Header.Status.Code <= 299 Then
                If ex.Response.Result.Error > 0 Then
                    Msg($"{ex.Response.Result.Detail.FirstOrDefault.Message}", MessageBoxButtons.OK, 1, "")

                    ErrLog2($"(Response) URL : {url} Class : {WithoutPasswords(data)}", False)
                    ' Every detail entry is logged, although the user sees only the first one.
                    For iLoop As Integer = 0 To ex.Response.Result.Detail.Count - 1
                        ErrLog2($"Detail : 검사코드({ex.Response.Result.Detail(iLoop).CustomerItemCode} `{ex.Response.Result.Detail(iLoop).Message}` ", False)
                    Next iLoop
                End If

            Else
                Msg($"{ex.Response.Header.Status.Message}", MessageBoxButtons.OK, 1, "")

                ErrLog2($"(Request) URL : {url} Class : {WithoutPasswords(data)} Detail : 검사코드({ex.Response.Header.Status.Code} `{ex.Response.Header.Status.Message}` Conunt : {ex.Response.Header.Status.Count}", False)
            End If

            Return Nothing
        Catch ex As Net.Http.HttpRequestException
            ErrLog2($"(Exception) URL : {url} Class : {WithoutPasswords(data)} {ex.Message}", False)
            Return Nothing
        Catch ex As Exception
            ErrLog2($"(Exception) URL : {url} Class : {WithoutPasswords(data)} {ex.Message}", False)

            Return Nothing
        End Try
    End Function

    ''' <summary></summary>
    ''' <param name="url"></param>
    ''' <param name="data"></param>
    ''' <returns></returns>
    Public Async Function FetchLabResultsAsync(url As String, data As GCLabResult) As Task(Of GCLabResponse)
        Try
            ' Only the header status is checked here; unlike SubmitLabRequestAsync, there is no
            ' item-level error test.
            Dim result As GCLabResponse = Await ApiBase.PostAsync(Of GCLabResult, GCLabResponse)(url, data, Nothing)
            Dim isApiError As Boolean =
                    result.Header.Status.Code < 0 OrElse
                    result.Header.Status.Code > 299

            If isApiError Then
                Throw New MyException(result, result.Header.Status.Message)
            End If

            Return result
        Catch ex As MyException
            ' An in-range status does nothing and the method just returns Nothing. Only an
            ' out-of-range status shows the header message and writes the request to the log.
            If ex.GCLabResponse.Header.Status.Code >= 0 AndAlso ex.GCLabResponse.Header.Status.Code <= 299 Then
            Else
                Msg($"{ex.GCLabResponse.Header.Status.Message}", MessageBoxButtons.OK, 1, "")

                ErrLog2($"(Request) URL : {url} Class : {WithoutPasswords(data)} Detail : 검사코드({ex.GCLabResponse.Header.Status.Code} `{ex.GCLabResponse.Header.Status.Message}` Conunt : {ex.GCLabResponse.Header.Status.Count}", False)
            End If

            Return Nothing
        Catch ex As Net.Http.HttpRequestException
            ErrLog2($"(Exception) URL : {url} Class : {WithoutPasswords(data)} {ex.Message}", False)
            Return Nothing
        Catch ex As Exception
            ErrLog2($"(Exception) URL : {url} Class : {WithoutPasswords(data)} {ex.Message}", False)
            Return Nothing
        End Try
    End Function

    ''' <summary></summary>
    ''' <param name="url"></param>
    ''' <param name="data"></param>
    ''' <returns></returns>
    Public Async Function FetchChangeResultsAsync(url As String, data As StatusChangeDto) As Task(Of ResponseStatusChange)
        Try
            ' This follows the same status rule as FetchLabResultsAsync: outside 0 to 299 is
            ' thrown and handled below.
            Dim result As ResponseStatusChange = Await ApiBase.PostAsync(Of StatusChangeDto, ResponseStatusChange)(url, data, Nothing)
            Dim isApiError As Boolean =
                    result.Header.Status.Code < 0 OrElse
                    result.Header.Status.Code > 299

            If isApiError Then
                Throw New MyException(result, result.Header.Status.Message)
            End If

            Return result
        Catch ex As MyException
            ' An in-range status returns Nothing silently; an out-of-range status is shown to the
            ' user and logged with its code and Count.
            If ex.StatusChangeResponse.Header.Status.Code >= 0 AndAlso ex.StatusChangeResponse.Header.Status.Code <= 299 Then
            Else
                Msg($"{ex.StatusChangeResponse.Header.Status.Message}", MessageBoxButtons.OK, 1, "")

                ErrLog2($"(Request) URL : {url} Class : {WithoutPasswords(data)} Detail : 검사코드({ex.StatusChangeResponse.Header.Status.Code} `{ex.StatusChangeResponse.Header.Status.Message}` Conunt : {ex.StatusChangeResponse.Header.Status.Count}", False)
            End If

            Return Nothing
        Catch ex As Net.Http.HttpRequestException
            ErrLog2($"(Exception) URL : {url} Class : {WithoutPasswords(data)} {ex.Message}", False)
            Return Nothing
        Catch ex As Exception
            ErrLog2($"(Exception) URL : {url} Class : {WithoutPasswords(data)} {ex.Message}", False)
            Return Nothing
        End Try
    End Function

#End Region

#Region "WEBNET API"

    ''' <summary></summary>
    ''' <param name="url"></param>
    ''' <param name="data"></param>
    ''' <returns></returns>
    Public Async Function GetAccessTokenAsync(url As String, data As Info) As Task(Of CachedToken)
        Try
            ' access_token 받기
            Dim result As CachedToken = Await ApiBase.PostAsync(Of Info, CachedToken)(url, data, Nothing)

            Return result
        Catch ex As Net.Http.HttpRequestException
            ' A 401 is detected by searching the exception text for "401", so it relies on the
            ' status code appearing in the message. The user is then asked to check their ID and
            ' password, and the failure is logged either way.
            If ex.Message.Contains("401") Then
                Msg("아이디 비밀번호를 확인해주세요.", MessageBoxButtons.OK, 1, "")
            End If

            ErrLog2($"(Exception) URL : {url} {ex.Message}", False)
            Return Nothing
        Catch ex As MyException
            ErrLog2($"(Exception) URL : {url} {ex.Message}", False)
            Return Nothing
        Catch ex As Exception
            ErrLog2($"(Exception) URL : {url} {ex.Message}", False)
            Return Nothing
        End Try
    End Function

#End Region

#Region "슈마호프"

    ''' <summary></summary>
    ''' <param name="url"></param>
    ''' <param name="data"></param>
    ''' <param name="headers"></param>
    ''' <returns></returns>
    Public Async Function SendOrderAsync(url As String, data As PatientRequest, headers As Dictionary(Of String, String)) As Task(Of ApiResponse)
        Try
            Dim result As ApiResponse = Await ApiBase.PostAsync(Of PatientRequest, ApiResponse)(url, data, headers)

            ' Only exactly 200 counts as success, so 201 or 204 also throw. The exception message
            ' comes from result.Messages.ToString, and that is the text the 401 check below
            ' searches.
            If result.StatusCode <> 200 Then
                Throw New MyException(result, result.Messages.ToString)
            End If

            Return result
        Catch ex As Net.Http.HttpRequestException
            If ex.Message.Contains("401") Then
                Msg("아이디 비밀번호를 확인해주세요.", MessageBoxButtons.OK, 1, "")
            End If

            ErrLog2($"(Exception) URL : {url} Class : {JsonConvert.SerializeObject(data, Formatting.Indented)} {ex.Message}", False)
            Return Nothing
        Catch ex As MyException
            ' This uses the same text-based 401 check as the transport handler above, so a
            ' credential prompt can come from either path.
            If ex.Message.Contains("401") Then
                Msg("아이디 비밀번호를 확인해주세요.", MessageBoxButtons.OK, 1, "")
            End If

            ErrLog2($"(Exception) URL : {url} Class : {JsonConvert.SerializeObject(data, Formatting.Indented)} {ex.Message}", False)
            Return Nothing
        Catch ex As Exception
            ErrLog2($"(Exception) URL : {url} Class : {JsonConvert.SerializeObject(data, Formatting.Indented)} {ex.Message}", False)
            Return Nothing
        End Try
    End Function

    ''' <summary></summary>
    ''' <param name="url"></param>
    ''' <param name="data"></param>
    ''' <param name="headers"></param>
    ''' <returns></returns>
    Public Async Function SendOrdersCancelAsync(url As String, data As CancelOrderModel, headers As Dictionary(Of String, String)) As Task(Of CancelResponseModel)
        Try
            ' The cancel response is returned as received; whether each order was cancelled has to
            ' be read from CancelResponseModel by the caller.
            Dim result As CancelResponseModel = Await ApiBase.PostAsync(Of CancelOrderModel, CancelResponseModel)(url, data, headers)

            Return result
        Catch ex As Net.Http.HttpRequestException
            ErrLog2($"(Exception) URL : {url} Class : {JsonConvert.SerializeObject(data, Formatting.Indented)} {ex.Message}", False)
            Return Nothing
        Catch ex As MyException
            ErrLog2($"(Exception) URL : {url} Class : {JsonConvert.SerializeObject(data, Formatting.Indented)} {ex.Message}", False)
            Return Nothing
        Catch ex As Exception
            ErrLog2($"(Exception) URL : {url} Class : {JsonConvert.SerializeObject(data, Formatting.Indented)} {ex.Message}", False)
            Return Nothing
        End Try
    End Function

    ''' <summary></summary>
    ''' <param name="url"></param>
    ''' <param name="data"></param>
    ''' <param name="headers"></param>
    ''' <returns></returns>
    Public Async Function GetOrderAsync(url As String, data As ResultRequestModel, headers As Dictionary(Of String, String)) As Task(Of ResultResponseModel)
        Try
            ' As with the cancel call, no status check is made here; a Nothing result means an
            ' exception was caught and logged.
            Dim result As ResultResponseModel = Await ApiBase.PostAsync(Of ResultRequestModel, ResultResponseModel)(url, data, headers)

            Return result
        Catch ex As Net.Http.HttpRequestException
            ErrLog2($"(Exception) URL : {url} Class : {JsonConvert.SerializeObject(data, Formatting.Indented)} {ex.Message}", False)
            Return Nothing
        Catch ex As MyException
            ErrLog2($"(Exception) URL : {url} Class : {JsonConvert.SerializeObject(data, Formatting.Indented)} {ex.Message}", False)
            Return Nothing
        Catch ex As Exception
            ErrLog2($"(Exception) URL : {url} Class : {JsonConvert.SerializeObject(data, Formatting.Indented)} {ex.Message}", False)
            Return Nothing
        End Try
    End Function

    ''' <summary></summary>
    ''' <param name="url"></param>
    ''' <param name="data"></param>
    ''' <param name="headers"></param>
    ''' <returns></returns>
    Public Async Function SendChangeStatusAsync(url As String, data As TestInfoRequest, headers As Dictionary(Of String, String)) As Task(Of ResultResponseModel)
        Try
            ' The status-change call reuses ResultResponseModel as its response type, the same as
            ' GetOrderAsync, and also returns it unchecked.
            Dim result As ResultResponseModel = Await ApiBase.PostAsync(Of TestInfoRequest, ResultResponseModel)(url, data, headers)

            Return result
        Catch ex As Net.Http.HttpRequestException
            ErrLog2($"(Exception) URL : {url} Class : {JsonConvert.SerializeObject(data, Formatting.Indented)} {ex.Message}", False)
            Return Nothing
        Catch ex As MyException
            ErrLog2($"(Exception) URL : {url} Class : {JsonConvert.SerializeObject(data, Formatting.Indented)} {ex.Message}", False)
            Return Nothing
        Catch ex As Exception
            ErrLog2($"(Exception) URL : {url} Class : {JsonConvert.SerializeObject(data, Formatting.Indented)} {ex.Message}", False)
            Return Nothing
        End Try
    End Function

#End Region

    Public Async Function SendRegistChartOrderAsync(url As String, data As BmlModel.SoapEnvelope) As Task(Of Boolean)
        ' VB does not allow Await inside a Catch block, so the caught exception is kept here and
        ' passed to LoggingErrorAsync once the Try has ended.
        Dim err As Exception = Nothing
        Try
            ' 처방전송 Soap
            Dim statusCode As Integer = Await ApiBase.HttpPostSoapAsync(url, data)

            ' As in the cancel call, any 2xx or 3xx status is success and every other code is
            ' False with nothing logged.
            Return statusCode >= 200 AndAlso statusCode < 400
        Catch ex As Net.Http.HttpRequestException
            ErrLog2($"(Exception) URL : {url} Class : {WithoutPasswords(data)} {ex.Message}", False)
            err = ex
        Catch ex As MyException
            ' A MyException with an empty ErrorMsg leaves err unset, so it writes no log entry,
            ' shows no message and skips LoggingErrorAsync, yet still returns False.
            If Not String.IsNullOrEmpty(ex.EnvelopeResponse.ErrorMsg) Then
                ' ErrorMsg holds pipe-separated parts, and each part goes on its own log line; for
                ' example "A|B" is logged as "A" and "B" on separate lines.
                Dim arr() As String = ex.EnvelopeResponse.ErrorMsg.Split("|"c)
                Dim str As String = String.Join(Environment.NewLine, arr)
                ErrLog2($"전송값 : {WithoutPasswords(data)} {vbCrLf} 결과값 : {str}", False)
                err = ex

                Msg("위탁검사 전송에 실패하였습니다..!!", MessageBoxButtons.OK, 1, "")
            End If
        Catch ex As Exception
            ErrLog2($"(Exception) URL : {url} Class : {WithoutPasswords(data)} {ex.Message}", False)
            err = ex
        End Try

        ' This runs only for exceptions that were kept above, after the Try has fully finished.
        If err IsNot Nothing Then
            Await Ref.CspLogs.LoggingErrorAsync(err)
        End If

        ' This is reached only after an exception, because a successful post returns inside the
        ' Try, so every failure path returns False.
        Return False
    End Function
End Class
