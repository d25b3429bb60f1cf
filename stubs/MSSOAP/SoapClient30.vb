' Stand-in for the SOAP client COM library MSSOAPLib30 (SoapClient30): MSSoapInit reads a service's WSDL
' (URL or file), and each web method the callers use posts a SOAP 1.1 request to the service and returns
' the text of its result. Only the methods called in src/ (the Bizment lab service) are written.
Imports System.IO
Imports System.Net
Imports System.Text
Imports System.Xml.Linq

Namespace MSSOAPLib30

    Public Class SoapClient30

        Private Shared ReadOnly XsdNs As XNamespace = "http://www.w3.org/2001/XMLSchema"
        Private Shared ReadOnly WsdlNs As XNamespace = "http://schemas.xmlsoap.org/wsdl/"
        Private Shared ReadOnly SoapNs As XNamespace = "http://schemas.xmlsoap.org/wsdl/soap/"
        Private Shared ReadOnly EnvNs As XNamespace = "http://schemas.xmlsoap.org/soap/envelope/"

        Private ReadOnly _props As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
        Private _endpoint As String = ""
        Private _targetNs As String = ""
        ' Operation name -> SOAPAction and the names of its parameters in order.
        Private ReadOnly _actions As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
        Private ReadOnly _params As New Dictionary(Of String, List(Of String))(StringComparer.OrdinalIgnoreCase)

        ''' <summary>Client settings by name (e.g. "ServerHTTPRequest", "Timeout" in milliseconds).</summary>
        Public Property ClientProperty(ByVal name As String) As Object
            Get
                Dim v As Object = Nothing
                _props.TryGetValue(name, v)
                Return v
            End Get
            Set(value As Object)
                _props(name) = value
            End Set
        End Property

        ''' <summary>Reads the WSDL at <paramref name="wsdlFile"/> (URL or path): the service address, its namespace and
        ''' each operation's SOAPAction and parameter names. <paramref name="serviceName"/> and <paramref name="port"/>
        ''' pick a service/port when given ("" = the first).</summary>
        Public Sub MSSoapInit(ByVal wsdlFile As String, Optional ByVal serviceName As String = "", Optional ByVal port As String = "",
                              Optional ByVal wsmlFile As String = "")
            ' In this stub, the WSDL is always fetched with WebClient or read from disk, whatever
            ' ClientProperty("ServerHTTPRequest") holds, and wsmlFile is never read; the MSSOAP
            ' client uses ServerHTTPRequest to pick the HTTP component that loads the WSDL and
            ' WSML files, and reads the WSML file for its type mappings.
            Dim text As String
            If wsdlFile.StartsWith("http://", StringComparison.OrdinalIgnoreCase) OrElse wsdlFile.StartsWith("https://", StringComparison.OrdinalIgnoreCase) Then
                Using wc As New WebClient()
                    wc.Encoding = Encoding.UTF8
                    text = wc.DownloadString(wsdlFile)
                End Using
            Else
                text = File.ReadAllText(wsdlFile)
            End If
            Dim doc = XDocument.Parse(text)
            Dim defs = doc.Root
            _targetNs = If(CStr(defs.Attribute("targetNamespace")), "")

            ' The address of the SOAP 1.1 port of the chosen service.
            Dim svc = defs.Elements(WsdlNs + "service").FirstOrDefault(Function(s) serviceName = "" OrElse CStr(s.Attribute("name")) = serviceName)
            If svc IsNot Nothing Then
                For Each p In svc.Elements(WsdlNs + "port")
                    If port <> "" AndAlso CStr(p.Attribute("name")) <> port Then Continue For
                    Dim addr = p.Element(SoapNs + "address")
                    If addr IsNot Nothing Then _endpoint = CStr(addr.Attribute("location")) : Exit For
                Next
            End If
            If _endpoint = "" Then
                Dim q = wsdlFile.IndexOf("?"c)
                _endpoint = If(q >= 0, wsdlFile.Substring(0, q), wsdlFile)
            End If

            ' SOAPAction of each operation from the SOAP 1.1 binding.
            For Each b In defs.Elements(WsdlNs + "binding").Where(Function(x) x.Element(SoapNs + "binding") IsNot Nothing)
                For Each op In b.Elements(WsdlNs + "operation")
                    Dim so = op.Element(SoapNs + "operation")
                    _actions(CStr(op.Attribute("name"))) = If(so Is Nothing, "", If(CStr(so.Attribute("soapAction")), ""))
                Next
            Next

            ' Parameter names: the wrapper element of the input message (document/literal), or the message parts.
            Dim schemaElems = defs.Descendants(XsdNs + "schema").Elements(XsdNs + "element").ToList()
            Dim messages = defs.Elements(WsdlNs + "message").ToList()
            For Each pt In defs.Elements(WsdlNs + "portType")
                For Each op In pt.Elements(WsdlNs + "operation")
                    Dim name = CStr(op.Attribute("name"))
                    Dim names As New List(Of String)
                    Dim input = op.Element(WsdlNs + "input")
                    Dim msgName = LocalName(If(input Is Nothing, "", CStr(input.Attribute("message"))))
                    Dim msg = messages.FirstOrDefault(Function(m) CStr(m.Attribute("name")) = msgName)
                    If msg IsNot Nothing Then
                        For Each part In msg.Elements(WsdlNs + "part")
                            Dim elemName = LocalName(If(CStr(part.Attribute("element")), ""))
                            If elemName = "" Then names.Add(CStr(part.Attribute("name"))) : Continue For
                            Dim el = schemaElems.FirstOrDefault(Function(e) CStr(e.Attribute("name")) = elemName)
                            If el IsNot Nothing Then
                                names.AddRange(el.Descendants(XsdNs + "element").Select(Function(e) CStr(e.Attribute("name"))).Where(Function(n) n IsNot Nothing))
                            End If
                        Next
                    End If
                    _params(name) = names
                Next
            Next
        End Sub

        Public Function HLabLibMapServerSendParse(ByVal szData As String) As String
            Return Invoke("HLabLibMapServerSendParse", szData)
        End Function

        Public Function HLabLibMapServerReceiveParse(ByVal a1 As String, ByVal a2 As String, ByVal a3 As String, ByVal a4 As String, ByVal a5 As String) As String
            Return Invoke("HLabLibMapServerReceiveParse", a1, a2, a3, a4, a5)
        End Function

        Public Function HResultServerReceiveParse(ByVal a1 As String, ByVal a2 As String, ByVal a3 As String, ByVal a4 As String) As String
            Return Invoke("HResultServerReceiveParse", a1, a2, a3, a4)
        End Function

        Public Function HRequestServerSendParse(ByVal szData As String) As String
            Return Invoke("HRequestServerSendParse", szData)
        End Function

        ''' <summary>Posts a SOAP 1.1 call of <paramref name="operation"/> and returns the text of the response's first
        ''' element (the XxxResult). A SOAP fault is thrown as an exception, as the COM client raised an error.</summary>
        Private Function Invoke(ByVal operation As String, ByVal ParamArray args As Object()) As String
            If _endpoint = "" Then Throw New InvalidOperationException("SoapClient30: MSSoapInit was not called.")
            Dim ns As XNamespace = _targetNs
            Dim names As List(Of String) = Nothing
            If Not _params.TryGetValue(operation, names) Then names = New List(Of String)
            Dim call_ As New XElement(ns + operation)
            For i = 0 To args.Length - 1
                Dim pName = If(i < names.Count, names(i), "arg" & i.ToString())
                call_.Add(New XElement(ns + pName, If(args(i), "").ToString()))
            Next
            Dim env As New XDocument(New XElement(EnvNs + "Envelope",
                                                  New XAttribute(XNamespace.Xmlns + "soap", EnvNs.NamespaceName),
                                                  New XElement(EnvNs + "Body", call_)))
            Dim action As String = Nothing
            If Not _actions.TryGetValue(operation, action) Then action = _targetNs.TrimEnd("/"c) & "/" & operation

            Dim req = CType(WebRequest.Create(_endpoint), HttpWebRequest)
            req.Method = "POST"
            req.ContentType = "text/xml; charset=utf-8"
            req.Headers.Add("SOAPAction", """" & action & """")
            Dim timeout = ClientProperty("Timeout")
            If timeout IsNot Nothing AndAlso IsNumeric(timeout) Then req.Timeout = CInt(timeout)
            Dim body = Encoding.UTF8.GetBytes(env.Declaration?.ToString() & env.ToString(SaveOptions.DisableFormatting))
            Using s = req.GetRequestStream()
                s.Write(body, 0, body.Length)
            End Using

            Dim respText As String
            Try
                Using resp = req.GetResponse(), r As New StreamReader(resp.GetResponseStream(), Encoding.UTF8)
                    respText = r.ReadToEnd()
                End Using
            Catch ex As WebException When ex.Response IsNot Nothing
                Using r As New StreamReader(ex.Response.GetResponseStream(), Encoding.UTF8)
                    respText = r.ReadToEnd()
                End Using
            End Try

            Dim rdoc = XDocument.Parse(respText)
            Dim rbody = rdoc.Root.Element(EnvNs + "Body")
            If rbody Is Nothing Then Throw New InvalidOperationException("SoapClient30: no SOAP body in the response.")
            Dim fault = rbody.Element(EnvNs + "Fault")
            If fault IsNot Nothing Then Throw New InvalidOperationException("SOAP fault: " & CStr(fault.Element("faultstring")))
            Dim wrapper = rbody.Elements().FirstOrDefault()
            If wrapper Is Nothing Then Return ""
            Dim result = wrapper.Elements().FirstOrDefault()
            Return If(result Is Nothing, wrapper.Value, result.Value)
        End Function

        Private Shared Function LocalName(ByVal qname As String) As String
            Dim i = qname.IndexOf(":"c)
            Return If(i >= 0, qname.Substring(i + 1), qname)
        End Function

    End Class

End Namespace
