' Sends HTTP POST requests and turns the replies into typed objects in three styles: plain JSON,
' JSON passed through Scl.AES256CBC and sent as EUC-KR, and SOAP XML built with XmlSerializer.
' Each public method creates its own HttpClient, copies any caller headers onto it, posts, and
' calls EnsureSuccessStatusCode, so a non-2xx reply surfaces as HttpRequestException. Those
' exceptions pass through HandleHttpRequestException, which logs them and hands the same object
' back to be rethrown. The SCL JSON method and the status-code SOAP overload also turn an error
' message carried inside a successful reply into MyException.
Imports miteNo
Imports System.IO
Imports System.Net
Imports System.Net.Http
Imports System.Text
Imports System.Xml
Imports System.Xml.Serialization
Imports miteNo.BmlModel
Imports cspLogs.Exceptions
Imports cspModCommon
Imports cspModels
Imports Newtonsoft.Json

Public Class ApiBase
    Private Shared Function SerializeToSoapXml(Of T)(data As T) As String
        Dim namespaces As New XmlSerializerNamespaces()
        ' Registering these prefixes makes the serializer declare soap, xsi and xsd on the root
        ' element instead of generating its own prefix names.
        namespaces.Add("soap", "http://schemas.xmlsoap.org/soap/envelope/")
        namespaces.Add("xsi", "http://www.w3.org/2001/XMLSchema-instance")
        namespaces.Add("xsd", "http://www.w3.org/2001/XMLSchema")

        Dim serializer As New XmlSerializer(GetType(T))

        Using memoryStream As New MemoryStream()
            ' The writer must be disposed before ToArray runs, because disposal flushes its
            ' buffered output into the stream; reading earlier could return truncated XML.
            Using writer As XmlWriter = XmlWriter.Create(memoryStream, New XmlWriterSettings() With {.Encoding = System.Text.Encoding.UTF8})
                ' UTF-8 인코딩 설정
                serializer.Serialize(writer, data, namespaces)

            End Using

            Return System.Text.Encoding.UTF8.GetString(memoryStream.ToArray())
        End Using
    End Function

    Private Shared Function DeserializeFromXml(Of T)(xmlData As String) As T
        Dim namespaces As New XmlSerializerNamespaces()
        namespaces.Add("soap", "http://schemas.xmlsoap.org/soap/envelope/")
        namespaces.Add("xsi", "http://www.w3.org/2001/XMLSchema-instance")
        namespaces.Add("xsd", "http://www.w3.org/2001/XMLSchema")

        Dim serializer As New XmlSerializer(GetType(T))

        Using reader As New StringReader(xmlData)
            ' Deserialize returns Object, which is converted to T on return; XML that does not
            ' match T throws InvalidOperationException, which the SOAP callers catch in their
            ' general Exception handlers.
            Return serializer.Deserialize(reader)
        End Using
    End Function

    Private Shared Function HandleHttpRequestException(ex As Exception) _
        As Exception

        ' The exception is logged and the same object is returned, so callers can write Throw
        ' HandleHttpRequestException(ex).
        Dim logExeption = New ExceptionLogService()
        logExeption.LoggingErrorAsync(ex)

        Return ex
    End Function

    Public Shared Async Function [PostAsync](Of TRequest, TResponse)(url As String, data As TRequest, Optional headers As Dictionary(Of String, String) = Nothing) As Task(Of TResponse)
        Try
            Using client As New HttpClient()
                ' This sets the process-wide protocol to TLS 1.2 before the request; only
                ' PostAsync sets it.
                ServicePointManager.SecurityProtocol = SecurityProtocolType.Tls12
                Dim jsonPayload As String = JsonConvert.SerializeObject(data)
                Dim content As New StringContent(jsonPayload, System.Text.Encoding.UTF8, "application/json")

                If headers IsNot Nothing Then
                    For Each header In headers
                        ' HttpHeaders compare names without regard to case, so if the dictionary
                        ' holds both "Auth" and "auth", the later entry replaces the earlier one
                        ' instead of adding a second value.
                        If client.DefaultRequestHeaders.Contains(header.Key) Then
                            client.DefaultRequestHeaders.Remove(header.Key)
                        End If

                        client.DefaultRequestHeaders.Add(header.Key, header.Value)
                    Next
                End If

                Dim response = Await client.PostAsync(url, content)
                ' Any non-2xx status throws HttpRequestException here, which the Catch logs and
                ' rethrows.
                response.EnsureSuccessStatusCode()
                Dim responseData = Await response.Content.ReadAsStringAsync()
                ' HTML-escaped quotes are turned back into real quotes before parsing, so
                ' &quot;a&quot; becomes "a".
                Return JsonConvert.DeserializeObject(Of TResponse)(responseData.Replace("&quot;", """"))
            End Using
        Catch ex As HttpRequestException
            Throw HandleHttpRequestException(ex)
        End Try
    End Function

    Public Shared Async Function SCLPostAsync(Of TRequest, TResponse)(url As String, data As TRequest, Optional headers As Dictionary(Of String, String) = Nothing, Optional useBodyEncrypt As Boolean = False) As Task(Of TResponse)
        Try
            Using client As New HttpClient()
                Dim jsonPayload As String = JsonConvert.SerializeObject(data)

                If (useBodyEncrypt) Then
                    jsonPayload = Scl.AES256CBC(jsonPayload, "", "", True)
                End If

                Dim content As New StringContent(jsonPayload, System.Text.Encoding.GetEncoding("EUC-KR"), "application/json")

                If headers IsNot Nothing Then
                    For Each header In headers
                        If client.DefaultRequestHeaders.Contains(header.Key) Then
                            client.DefaultRequestHeaders.Remove(header.Key)
                        End If

                        client.DefaultRequestHeaders.Add(header.Key, header.Value)
                    Next
                End If

                Dim response = Await client.PostAsync(url, content)
                response.EnsureSuccessStatusCode()
                Dim responseData = Await response.Content.ReadAsStringAsync()

                responseData = Scl.AES256CBC(responseData, "", "", False)


                ' The reply is first read as ApiError. A non-blank ErrorMsg becomes MyException;
                ' otherwise the same text is read again as TResponse.
                Dim p = JsonConvert.DeserializeObject(Of ApiError)(responseData)
                If p Is Nothing = False AndAlso String.IsNullOrWhiteSpace(p.ErrorMsg) = False Then
                    Throw New MyException(p, p.ErrorMsg)
                End If

                Return JsonConvert.DeserializeObject(Of TResponse)(responseData)
            End Using
        Catch ex As HttpRequestException
            Throw HandleHttpRequestException(ex)
        Catch ex As MyException
            ' MyException is caught only to pass it out unchanged; other exceptions, such as JSON
            ' parse errors, propagate without logging.
            Throw ex
        End Try
    End Function

    Public Shared Async Function HttpPostSoapAsync(Of TRequest, TResponse)(url As String, requestData As TRequest) As Task(Of TResponse)
        Try
            Using client As New HttpClient()
                Dim request As New HttpRequestMessage(HttpMethod.Post, url)
                Dim xmlData As String = SerializeToSoapXml(requestData)
                Dim content As New StringContent(xmlData, System.Text.Encoding.UTF8, "text/xml")
                request.Content = content
                Dim response = Await client.SendAsync(request)
                response.EnsureSuccessStatusCode()
                Dim responseData = Await response.Content.ReadAsStringAsync()
                Return DeserializeFromXml(Of TResponse)(responseData)
            End Using
        Catch ex As HttpRequestException
            Throw HandleHttpRequestException(ex)
        Catch ex As Exception
            ' Any failure other than HttpRequestException is shown through modCommon.Msg with an
            ' OK button argument, and the caller receives Nothing instead of an exception.
            modCommon.Msg(ex.ToString(), MessageBoxButtons.OK, 1, "")
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' This overload has one type parameter and returns the HTTP status as an Integer instead of a
    ''' body; callers pick it by supplying only TRequest.
    ''' </summary>
    Public Shared Async Function HttpPostSoapAsync(Of TRequest)(url As String, requestData As TRequest) As Task(Of Integer)
        Dim response As HttpResponseMessage = Nothing

        Try
            Using client As New HttpClient()
                Dim request As New HttpRequestMessage(HttpMethod.Post, url)
                Dim xmlData As String = SerializeToSoapXml(requestData)
                Dim content As New StringContent(xmlData, Encoding.UTF8, "text/xml")
                request.Content = content
                response = Await client.SendAsync(request)
                response.EnsureSuccessStatusCode()
                Dim responseData = Await response.Content.ReadAsStringAsync()
                Dim re = DeserializeFromXml(Of ReSoapEnvelope)(responseData)
                If re IsNot Nothing Then
                    ' The ?. operator skips the check when the envelope's Body has no Response
                    ' element, so only a present, non-empty ErrorMsg throws.
                    If Not String.IsNullOrEmpty(re.Body.Response?.ErrorMsg) Then
                        Throw New MyException(re.Body.Response, re.Body.Response.ErrorMsg)
                    End If
                End If

                ' The StatusCode enum converts to its numeric value, so an OK reply returns 200.
                Return response.StatusCode
            End Using

        Catch ex As HttpRequestException
            Throw HandleHttpRequestException(ex)
        Catch ex As MyException
            Throw ex
        Catch ex As Exception
            ' MyException is caught first and rethrown, so only other failures, such as malformed
            ' XML, reach this handler and return 0.
            Return 0
        End Try
    End Function
End Class
