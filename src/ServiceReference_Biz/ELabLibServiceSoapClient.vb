' Wraps the remote SOAP contract ELabLibServiceSoap in one client class, so callers can run each
' operation either with a full request message or with plain string arguments. Most operations
' come in four forms: a contract member that passes the request message straight to the WCF
' channel, a helper overload that builds that message from its arguments and unwraps the reply,
' and an asynchronous pair with the same two shapes. Helper overloads always call through the
' contract interface view of Me, so each operation reaches the channel from exactly one member.
' Beyond what ClientBase holds (the endpoint, binding and channel chosen by the constructor), an
' instance keeps no state.
Namespace ServiceReference_Biz
    
    ''' <summary>
    ''' The class is a ClientBase over the ELabLibServiceSoap contract and also implements that
    ''' contract, so an instance can go anywhere the contract interface is expected.
    ''' DebuggerStepThrough makes the debugger step over these members rather than into them, so
    ''' breakpoints for tracing a call belong in the calling code. A ClientBase instance wraps one
    ''' channel. After that channel faults on a communication error it cannot be reused, and a new
    ''' client has to be built while the old one is aborted or closed.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
    Public Class ELabLibServiceSoapClient
        Inherits System.ServiceModel.ClientBase(Of miteNo.ServiceReference_Biz.ELabLibServiceSoap)
        Implements miteNo.ServiceReference_Biz.ELabLibServiceSoap
        
        ''' <summary>
        ''' Reads the one client endpoint configured for this contract in the application's
        ''' configuration. If no endpoint matches, or more than one does, ClientBase cannot pick one
        ''' and setup fails, so this constructor needs exactly one matching entry.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Picks a client endpoint by its configured name. This lets one application keep several
        ''' endpoints for the same contract, for example one per server, and choose between them at
        ''' run time.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String)
            MyBase.New(endpointConfigurationName)
        End Sub
        
        ''' <summary>
        ''' Uses the named configuration entry for the binding and behaviors but replaces its
        ''' address with this string. The string is turned into an EndpointAddress, so it must be a
        ''' well-formed absolute URI or the constructor throws.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Like the string-address form, but takes a ready EndpointAddress, which can also carry
        ''' identity and headers that a plain string cannot express. The binding still comes from
        ''' the named configuration entry.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Needs no configuration file. Binding and address are both supplied in code, which suits
        ''' tests or hosts that decide endpoints at run time. The binding has to agree with the
        ''' service's settings, such as SOAP version, security and message size limits, or the first
        ''' call fails.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Contract member for GetELabLibMaster. It hands the request message unchanged to the
        ''' channel, which serializes it, sends it and blocks until the response message arrives.
        ''' EditorBrowsable Advanced hides the member from ordinary IntelliSense lists, so callers
        ''' see the string overload first. Nothing here catches exceptions, so communication,
        ''' timeout and fault exceptions from the channel reach the caller as they are.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ServiceReference_Biz_ELabLibServiceSoap_GetELabLibMaster(ByVal request As miteNo.ServiceReference_Biz.GetELabLibMasterRequest) As miteNo.ServiceReference_Biz.GetELabLibMasterResponse Implements miteNo.ServiceReference_Biz.ELabLibServiceSoap.GetELabLibMaster
            Return MyBase.Channel.GetELabLibMaster(request)
        End Function
        
        ''' <summary>
        ''' Helper form: one string in, one string out, with the message classes kept out of the
        ''' caller's sight. For example, GetELabLibMaster("A") sends a body with param = "A" and
        ''' returns exactly the text the service put in GetELabLibMasterResult. The text is not
        ''' trimmed, parsed or checked on this side.
        ''' </summary>
        Public Function GetELabLibMaster(ByVal param As String) As String
            Dim inValue As miteNo.ServiceReference_Biz.GetELabLibMasterRequest = New miteNo.ServiceReference_Biz.GetELabLibMasterRequest()
            ' A fresh body is attached before its field is written, so setting param does not
            ' depend on what the request class's own constructor sets up.
            inValue.Body = New miteNo.ServiceReference_Biz.GetELabLibMasterRequestBody()
            inValue.Body.param = param
            ' The cast to the contract interface is what makes this call reach the member above.
            ' On the class itself, GetELabLibMaster takes a String, and the overload that takes
            ' the request is published under its longer prefixed name, so only the interface view
            ' offers GetELabLibMaster(request).
            Dim retVal As miteNo.ServiceReference_Biz.GetELabLibMasterResponse = CType(Me,miteNo.ServiceReference_Biz.ELabLibServiceSoap).GetELabLibMaster(inValue)
            ' The answer is taken from the response body. If the deserialized response has a Body
            ' of Nothing, this line throws NullReferenceException instead of returning Nothing.
            Return retVal.Body.GetELabLibMasterResult
        End Function
        
        ''' <summary>
        ''' Asynchronous twin of the contract member. The channel starts the call, and the Task it
        ''' returns completes with the whole GetELabLibMasterResponse message once the reply
        ''' arrives.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ServiceReference_Biz_ELabLibServiceSoap_GetELabLibMasterAsync(ByVal request As miteNo.ServiceReference_Biz.GetELabLibMasterRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference_Biz.GetELabLibMasterResponse) Implements miteNo.ServiceReference_Biz.ELabLibServiceSoap.GetELabLibMasterAsync
            Return MyBase.Channel.GetELabLibMasterAsync(request)
        End Function
        
        ''' <summary>
        ''' Unlike the synchronous helper, this one returns a Task of the full response, not a
        ''' String, so an awaiting caller reads .Body.GetELabLibMasterResult itself. The request is
        ''' fully built on the calling thread before the send starts, so it carries the value param
        ''' had at call time.
        ''' </summary>
        Public Function GetELabLibMasterAsync(ByVal param As String) As System.Threading.Tasks.Task(Of miteNo.ServiceReference_Biz.GetELabLibMasterResponse)
            Dim inValue As miteNo.ServiceReference_Biz.GetELabLibMasterRequest = New miteNo.ServiceReference_Biz.GetELabLibMasterRequest()
            inValue.Body = New miteNo.ServiceReference_Biz.GetELabLibMasterRequestBody()
            inValue.Body.param = param
            Return CType(Me,miteNo.ServiceReference_Biz.ELabLibServiceSoap).GetELabLibMasterAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Contract member for GetELabSMSDataParse. It passes the message through unchanged,
        ''' leaving serialization and transport entirely to the channel.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ServiceReference_Biz_ELabLibServiceSoap_GetELabSMSDataParse(ByVal request As miteNo.ServiceReference_Biz.GetELabSMSDataParseRequest) As miteNo.ServiceReference_Biz.GetELabSMSDataParseResponse Implements miteNo.ServiceReference_Biz.ELabLibServiceSoap.GetELabSMSDataParse
            Return MyBase.Channel.GetELabSMSDataParse(request)
        End Function
        
        ''' <summary>
        ''' Helper for GetELabSMSDataParse. The one argument goes into the body's param field and
        ''' the answer is read from GetELabSMSDataParseResult. Traced through:
        ''' GetELabSMSDataParse("A") sends param = "A" and returns the service's string as it came.
        ''' </summary>
        Public Function GetELabSMSDataParse(ByVal param As String) As String
            Dim inValue As miteNo.ServiceReference_Biz.GetELabSMSDataParseRequest = New miteNo.ServiceReference_Biz.GetELabSMSDataParseRequest()
            inValue.Body = New miteNo.ServiceReference_Biz.GetELabSMSDataParseRequestBody()
            inValue.Body.param = param
            Dim retVal As miteNo.ServiceReference_Biz.GetELabSMSDataParseResponse = CType(Me,miteNo.ServiceReference_Biz.ELabLibServiceSoap).GetELabSMSDataParse(inValue)
            ' Any exception thrown by the interface call above has already left the method before
            ' this line, so a Nothing return here can only come from the service's own result
            ' value.
            Return retVal.Body.GetELabSMSDataParseResult
        End Function
        
        ''' <summary>
        ''' Task-returning pass-through for GetELabSMSDataParse. Nothing is awaited here, so the
        ''' caller gets the channel's Task as it is.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ServiceReference_Biz_ELabLibServiceSoap_GetELabSMSDataParseAsync(ByVal request As miteNo.ServiceReference_Biz.GetELabSMSDataParseRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference_Biz.GetELabSMSDataParseResponse) Implements miteNo.ServiceReference_Biz.ELabLibServiceSoap.GetELabSMSDataParseAsync
            Return MyBase.Channel.GetELabSMSDataParseAsync(request)
        End Function
        
        ''' <summary>
        ''' Builds the same one-field request as the synchronous helper but returns the channel's
        ''' Task of the whole GetELabSMSDataParseResponse. Unwrapping the body is left to the
        ''' caller.
        ''' </summary>
        Public Function GetELabSMSDataParseAsync(ByVal param As String) As System.Threading.Tasks.Task(Of miteNo.ServiceReference_Biz.GetELabSMSDataParseResponse)
            Dim inValue As miteNo.ServiceReference_Biz.GetELabSMSDataParseRequest = New miteNo.ServiceReference_Biz.GetELabSMSDataParseRequest()
            inValue.Body = New miteNo.ServiceReference_Biz.GetELabSMSDataParseRequestBody()
            inValue.Body.param = param
            Return CType(Me,miteNo.ServiceReference_Biz.ELabLibServiceSoap).GetELabSMSDataParseAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Contract member for GetELabLibMasterParse, published under the contract-prefixed name.
        ''' The string helper below reaches it through the interface view.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ServiceReference_Biz_ELabLibServiceSoap_GetELabLibMasterParse(ByVal request As miteNo.ServiceReference_Biz.GetELabLibMasterParseRequest) As miteNo.ServiceReference_Biz.GetELabLibMasterParseResponse Implements miteNo.ServiceReference_Biz.ELabLibServiceSoap.GetELabLibMasterParse
            Return MyBase.Channel.GetELabLibMasterParse(request)
        End Function
        
        ''' <summary>
        ''' Same one-argument shape as GetELabLibMaster, but it sends the separate
        ''' GetELabLibMasterParse operation with its own request and response classes. Both helpers
        ''' take one String, so calling one in place of the other still compiles; the method name is
        ''' the only guard.
        ''' </summary>
        Public Function GetELabLibMasterParse(ByVal param As String) As String
            Dim inValue As miteNo.ServiceReference_Biz.GetELabLibMasterParseRequest = New miteNo.ServiceReference_Biz.GetELabLibMasterParseRequest()
            inValue.Body = New miteNo.ServiceReference_Biz.GetELabLibMasterParseRequestBody()
            inValue.Body.param = param
            ' The interface cast picks the contract member because the class's own
            ' GetELabLibMasterParse takes a String, not a request.
            Dim retVal As miteNo.ServiceReference_Biz.GetELabLibMasterParseResponse = CType(Me,miteNo.ServiceReference_Biz.ELabLibServiceSoap).GetELabLibMasterParse(inValue)
            Return retVal.Body.GetELabLibMasterParseResult
        End Function
        
        ''' <summary>
        ''' Asynchronous pass-through for GetELabLibMasterParse. The Task completes with the full
        ''' response message.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ServiceReference_Biz_ELabLibServiceSoap_GetELabLibMasterParseAsync(ByVal request As miteNo.ServiceReference_Biz.GetELabLibMasterParseRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference_Biz.GetELabLibMasterParseResponse) Implements miteNo.ServiceReference_Biz.ELabLibServiceSoap.GetELabLibMasterParseAsync
            Return MyBase.Channel.GetELabLibMasterParseAsync(request)
        End Function
        
        ''' <summary>
        ''' Asynchronous helper for GetELabLibMasterParse. The request is built as in the
        ''' synchronous form, and the caller reads GetELabLibMasterParseResult from the completed
        ''' response's body.
        ''' </summary>
        Public Function GetELabLibMasterParseAsync(ByVal param As String) As System.Threading.Tasks.Task(Of miteNo.ServiceReference_Biz.GetELabLibMasterParseResponse)
            Dim inValue As miteNo.ServiceReference_Biz.GetELabLibMasterParseRequest = New miteNo.ServiceReference_Biz.GetELabLibMasterParseRequest()
            inValue.Body = New miteNo.ServiceReference_Biz.GetELabLibMasterParseRequestBody()
            inValue.Body.param = param
            Return CType(Me,miteNo.ServiceReference_Biz.ELabLibServiceSoap).GetELabLibMasterParseAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Here the contract member keeps the plain name GetELabLibMasterKeyParse, so the class has
        ''' two public overloads with that name that differ only in parameter types: this one takes
        ''' the request message, the next takes two strings.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function GetELabLibMasterKeyParse(ByVal request As miteNo.ServiceReference_Biz.GetELabLibMasterKeyParseRequest) As miteNo.ServiceReference_Biz.GetELabLibMasterKeyParseResponse Implements miteNo.ServiceReference_Biz.ELabLibServiceSoap.GetELabLibMasterKeyParse
            Return MyBase.Channel.GetELabLibMasterKeyParse(request)
        End Function
        
        ''' <summary>
        ''' Two-argument helper: for example, ("A", "B") sends param = "A" and bzcode = "B". Both
        ''' parameters are String, so swapped arguments compile and are sent into the wrong fields
        ''' without any error on this side.
        ''' </summary>
        Public Function GetELabLibMasterKeyParse(ByVal param As String, ByVal bzcode As String) As String
            Dim inValue As miteNo.ServiceReference_Biz.GetELabLibMasterKeyParseRequest = New miteNo.ServiceReference_Biz.GetELabLibMasterKeyParseRequest()
            inValue.Body = New miteNo.ServiceReference_Biz.GetELabLibMasterKeyParseRequestBody()
            inValue.Body.param = param
            inValue.Body.bzcode = bzcode
            ' Because the contract member here shares the helper's name, calling it directly with
            ' a request would resolve to the same member. The interface cast only keeps this
            ' helper written the same way as the others.
            Dim retVal As miteNo.ServiceReference_Biz.GetELabLibMasterKeyParseResponse = CType(Me,miteNo.ServiceReference_Biz.ELabLibServiceSoap).GetELabLibMasterKeyParse(inValue)
            Return retVal.Body.GetELabLibMasterKeyParseResult
        End Function
        
        ''' <summary>
        ''' Asynchronous contract member under the plain name. It hands the request to the channel's
        ''' async operation and returns the resulting Task.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function GetELabLibMasterKeyParseAsync(ByVal request As miteNo.ServiceReference_Biz.GetELabLibMasterKeyParseRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference_Biz.GetELabLibMasterKeyParseResponse) Implements miteNo.ServiceReference_Biz.ELabLibServiceSoap.GetELabLibMasterKeyParseAsync
            Return MyBase.Channel.GetELabLibMasterKeyParseAsync(request)
        End Function
        
        ''' <summary>
        ''' Asynchronous two-string helper. It fills param and bzcode exactly as the synchronous
        ''' form does, then returns the Task of the full GetELabLibMasterKeyParseResponse.
        ''' </summary>
        Public Function GetELabLibMasterKeyParseAsync(ByVal param As String, ByVal bzcode As String) As System.Threading.Tasks.Task(Of miteNo.ServiceReference_Biz.GetELabLibMasterKeyParseResponse)
            Dim inValue As miteNo.ServiceReference_Biz.GetELabLibMasterKeyParseRequest = New miteNo.ServiceReference_Biz.GetELabLibMasterKeyParseRequest()
            inValue.Body = New miteNo.ServiceReference_Biz.GetELabLibMasterKeyParseRequestBody()
            inValue.Body.param = param
            inValue.Body.bzcode = bzcode
            Return CType(Me,miteNo.ServiceReference_Biz.ELabLibServiceSoap).GetELabLibMasterKeyParseAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Contract member for GetELabLibMasterPriorityKeyParse under its plain name. The request
        ''' message goes to the channel untouched.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function GetELabLibMasterPriorityKeyParse(ByVal request As miteNo.ServiceReference_Biz.GetELabLibMasterPriorityKeyParseRequest) As miteNo.ServiceReference_Biz.GetELabLibMasterPriorityKeyParseResponse Implements miteNo.ServiceReference_Biz.ELabLibServiceSoap.GetELabLibMasterPriorityKeyParse
            Return MyBase.Channel.GetELabLibMasterPriorityKeyParse(request)
        End Function
        
        ''' <summary>
        ''' Three strings map one to one onto cid, param and bzcode. Compared with
        ''' GetELabLibMasterKeyParse, the extra cid comes first, so a call moved from that method
        ''' needs a new leading argument, not a trailing one. For example, ("C", "A", "B") sends cid
        ''' = "C", param = "A", bzcode = "B".
        ''' </summary>
        Public Function GetELabLibMasterPriorityKeyParse(ByVal cid As String, ByVal param As String, ByVal bzcode As String) As String
            Dim inValue As miteNo.ServiceReference_Biz.GetELabLibMasterPriorityKeyParseRequest = New miteNo.ServiceReference_Biz.GetELabLibMasterPriorityKeyParseRequest()
            inValue.Body = New miteNo.ServiceReference_Biz.GetELabLibMasterPriorityKeyParseRequestBody()
            inValue.Body.cid = cid
            inValue.Body.param = param
            inValue.Body.bzcode = bzcode
            Dim retVal As miteNo.ServiceReference_Biz.GetELabLibMasterPriorityKeyParseResponse = CType(Me,miteNo.ServiceReference_Biz.ELabLibServiceSoap).GetELabLibMasterPriorityKeyParse(inValue)
            Return retVal.Body.GetELabLibMasterPriorityKeyParseResult
        End Function
        
        ''' <summary>
        ''' Asynchronous contract member for GetELabLibMasterPriorityKeyParse. It returns the
        ''' channel's Task unchanged.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function GetELabLibMasterPriorityKeyParseAsync(ByVal request As miteNo.ServiceReference_Biz.GetELabLibMasterPriorityKeyParseRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference_Biz.GetELabLibMasterPriorityKeyParseResponse) Implements miteNo.ServiceReference_Biz.ELabLibServiceSoap.GetELabLibMasterPriorityKeyParseAsync
            Return MyBase.Channel.GetELabLibMasterPriorityKeyParseAsync(request)
        End Function
        
        ''' <summary>
        ''' Asynchronous three-string helper. It fills cid, param and bzcode in the same positions
        ''' as the synchronous form and leaves unwrapping the body to the caller.
        ''' </summary>
        Public Function GetELabLibMasterPriorityKeyParseAsync(ByVal cid As String, ByVal param As String, ByVal bzcode As String) As System.Threading.Tasks.Task(Of miteNo.ServiceReference_Biz.GetELabLibMasterPriorityKeyParseResponse)
            Dim inValue As miteNo.ServiceReference_Biz.GetELabLibMasterPriorityKeyParseRequest = New miteNo.ServiceReference_Biz.GetELabLibMasterPriorityKeyParseRequest()
            inValue.Body = New miteNo.ServiceReference_Biz.GetELabLibMasterPriorityKeyParseRequestBody()
            inValue.Body.cid = cid
            inValue.Body.param = param
            inValue.Body.bzcode = bzcode
            Return CType(Me,miteNo.ServiceReference_Biz.ELabLibServiceSoap).GetELabLibMasterPriorityKeyParseAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Contract member for GetELabLibSub, published under the prefixed name so the class's own
        ''' GetELabLibSub can take a String.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ServiceReference_Biz_ELabLibServiceSoap_GetELabLibSub(ByVal request As miteNo.ServiceReference_Biz.GetELabLibSubRequest) As miteNo.ServiceReference_Biz.GetELabLibSubResponse Implements miteNo.ServiceReference_Biz.ELabLibServiceSoap.GetELabLibSub
            Return MyBase.Channel.GetELabLibSub(request)
        End Function
        
        ''' <summary>
        ''' One-string helper for GetELabLibSub. It sets the body's param field and returns
        ''' GetELabLibSubResult from the reply without change.
        ''' </summary>
        Public Function GetELabLibSub(ByVal param As String) As String
            Dim inValue As miteNo.ServiceReference_Biz.GetELabLibSubRequest = New miteNo.ServiceReference_Biz.GetELabLibSubRequest()
            inValue.Body = New miteNo.ServiceReference_Biz.GetELabLibSubRequestBody()
            inValue.Body.param = param
            Dim retVal As miteNo.ServiceReference_Biz.GetELabLibSubResponse = CType(Me,miteNo.ServiceReference_Biz.ELabLibServiceSoap).GetELabLibSub(inValue)
            Return retVal.Body.GetELabLibSubResult
        End Function
        
        ''' <summary>
        ''' Asynchronous contract member for GetELabLibSub. It forwards the request and returns the
        ''' Task that will hold the response message.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ServiceReference_Biz_ELabLibServiceSoap_GetELabLibSubAsync(ByVal request As miteNo.ServiceReference_Biz.GetELabLibSubRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference_Biz.GetELabLibSubResponse) Implements miteNo.ServiceReference_Biz.ELabLibServiceSoap.GetELabLibSubAsync
            Return MyBase.Channel.GetELabLibSubAsync(request)
        End Function
        
        ''' <summary>
        ''' Asynchronous helper for GetELabLibSub. It returns the Task of the whole response rather
        ''' than the result string.
        ''' </summary>
        Public Function GetELabLibSubAsync(ByVal param As String) As System.Threading.Tasks.Task(Of miteNo.ServiceReference_Biz.GetELabLibSubResponse)
            Dim inValue As miteNo.ServiceReference_Biz.GetELabLibSubRequest = New miteNo.ServiceReference_Biz.GetELabLibSubRequest()
            inValue.Body = New miteNo.ServiceReference_Biz.GetELabLibSubRequestBody()
            inValue.Body.param = param
            Return CType(Me,miteNo.ServiceReference_Biz.ELabLibServiceSoap).GetELabLibSubAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Contract member for GetELabLibSubParse. It sends the given request message through the
        ''' channel unchanged.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ServiceReference_Biz_ELabLibServiceSoap_GetELabLibSubParse(ByVal request As miteNo.ServiceReference_Biz.GetELabLibSubParseRequest) As miteNo.ServiceReference_Biz.GetELabLibSubParseResponse Implements miteNo.ServiceReference_Biz.ELabLibServiceSoap.GetELabLibSubParse
            Return MyBase.Channel.GetELabLibSubParse(request)
        End Function
        
        ''' <summary>
        ''' Helper for GetELabLibSubParse. It has the same single-param shape as GetELabLibSub but
        ''' is a separate operation on the wire with its own result field, GetELabLibSubParseResult.
        ''' </summary>
        Public Function GetELabLibSubParse(ByVal param As String) As String
            Dim inValue As miteNo.ServiceReference_Biz.GetELabLibSubParseRequest = New miteNo.ServiceReference_Biz.GetELabLibSubParseRequest()
            inValue.Body = New miteNo.ServiceReference_Biz.GetELabLibSubParseRequestBody()
            inValue.Body.param = param
            Dim retVal As miteNo.ServiceReference_Biz.GetELabLibSubParseResponse = CType(Me,miteNo.ServiceReference_Biz.ELabLibServiceSoap).GetELabLibSubParse(inValue)
            Return retVal.Body.GetELabLibSubParseResult
        End Function
        
        ''' <summary>
        ''' Asynchronous contract member for GetELabLibSubParse. Because nothing here catches,
        ''' channel failures reach the caller through the returned Task or directly.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ServiceReference_Biz_ELabLibServiceSoap_GetELabLibSubParseAsync(ByVal request As miteNo.ServiceReference_Biz.GetELabLibSubParseRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference_Biz.GetELabLibSubParseResponse) Implements miteNo.ServiceReference_Biz.ELabLibServiceSoap.GetELabLibSubParseAsync
            Return MyBase.Channel.GetELabLibSubParseAsync(request)
        End Function
        
        ''' <summary>
        ''' Asynchronous helper for GetELabLibSubParse. After completion, the caller reads
        ''' .Body.GetELabLibSubParseResult from the response.
        ''' </summary>
        Public Function GetELabLibSubParseAsync(ByVal param As String) As System.Threading.Tasks.Task(Of miteNo.ServiceReference_Biz.GetELabLibSubParseResponse)
            Dim inValue As miteNo.ServiceReference_Biz.GetELabLibSubParseRequest = New miteNo.ServiceReference_Biz.GetELabLibSubParseRequest()
            inValue.Body = New miteNo.ServiceReference_Biz.GetELabLibSubParseRequestBody()
            inValue.Body.param = param
            Return CType(Me,miteNo.ServiceReference_Biz.ELabLibServiceSoap).GetELabLibSubParseAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Contract member for GetELabLibSubKeyParse under the plain name. As with
        ''' GetELabLibMasterKeyParse, a request-taking overload and a two-string overload sit side
        ''' by side on the class.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function GetELabLibSubKeyParse(ByVal request As miteNo.ServiceReference_Biz.GetELabLibSubKeyParseRequest) As miteNo.ServiceReference_Biz.GetELabLibSubKeyParseResponse Implements miteNo.ServiceReference_Biz.ELabLibServiceSoap.GetELabLibSubKeyParse
            Return MyBase.Channel.GetELabLibSubKeyParse(request)
        End Function
        
        ''' <summary>
        ''' Takes param then bzcode, in the same order as GetELabLibMasterKeyParse, so the two can
        ''' be swapped at a call site by name alone. For example, ("A", "B") sends param = "A" and
        ''' bzcode = "B" and returns GetELabLibSubKeyParseResult.
        ''' </summary>
        Public Function GetELabLibSubKeyParse(ByVal param As String, ByVal bzcode As String) As String
            Dim inValue As miteNo.ServiceReference_Biz.GetELabLibSubKeyParseRequest = New miteNo.ServiceReference_Biz.GetELabLibSubKeyParseRequest()
            inValue.Body = New miteNo.ServiceReference_Biz.GetELabLibSubKeyParseRequestBody()
            inValue.Body.param = param
            inValue.Body.bzcode = bzcode
            Dim retVal As miteNo.ServiceReference_Biz.GetELabLibSubKeyParseResponse = CType(Me,miteNo.ServiceReference_Biz.ELabLibServiceSoap).GetELabLibSubKeyParse(inValue)
            Return retVal.Body.GetELabLibSubKeyParseResult
        End Function
        
        ''' <summary>
        ''' Asynchronous contract member for GetELabLibSubKeyParse. It returns the channel's Task as
        ''' it is.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function GetELabLibSubKeyParseAsync(ByVal request As miteNo.ServiceReference_Biz.GetELabLibSubKeyParseRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference_Biz.GetELabLibSubKeyParseResponse) Implements miteNo.ServiceReference_Biz.ELabLibServiceSoap.GetELabLibSubKeyParseAsync
            Return MyBase.Channel.GetELabLibSubKeyParseAsync(request)
        End Function
        
        ''' <summary>
        ''' Asynchronous two-string helper for GetELabLibSubKeyParse. It returns the Task of the
        ''' full response message.
        ''' </summary>
        Public Function GetELabLibSubKeyParseAsync(ByVal param As String, ByVal bzcode As String) As System.Threading.Tasks.Task(Of miteNo.ServiceReference_Biz.GetELabLibSubKeyParseResponse)
            Dim inValue As miteNo.ServiceReference_Biz.GetELabLibSubKeyParseRequest = New miteNo.ServiceReference_Biz.GetELabLibSubKeyParseRequest()
            inValue.Body = New miteNo.ServiceReference_Biz.GetELabLibSubKeyParseRequestBody()
            inValue.Body.param = param
            inValue.Body.bzcode = bzcode
            Return CType(Me,miteNo.ServiceReference_Biz.ELabLibServiceSoap).GetELabLibSubKeyParseAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Contract member for GetELabSpcLib. The operation carries no argument data, but the
        ''' contract still works in message form, so a request object is passed through.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function GetELabSpcLib(ByVal request As miteNo.ServiceReference_Biz.GetELabSpcLibRequest) As miteNo.ServiceReference_Biz.GetELabSpcLibResponse Implements miteNo.ServiceReference_Biz.ELabLibServiceSoap.GetELabSpcLib
            Return MyBase.Channel.GetELabSpcLib(request)
        End Function
        
        ''' <summary>
        ''' Parameterless helper. An empty body is still created and attached, so every call sends
        ''' an identical request, and any difference between replies comes from the service. It
        ''' returns GetELabSpcLibResult as text.
        ''' </summary>
        Public Function GetELabSpcLib() As String
            Dim inValue As miteNo.ServiceReference_Biz.GetELabSpcLibRequest = New miteNo.ServiceReference_Biz.GetELabSpcLibRequest()
            inValue.Body = New miteNo.ServiceReference_Biz.GetELabSpcLibRequestBody()
            Dim retVal As miteNo.ServiceReference_Biz.GetELabSpcLibResponse = CType(Me,miteNo.ServiceReference_Biz.ELabLibServiceSoap).GetELabSpcLib(inValue)
            Return retVal.Body.GetELabSpcLibResult
        End Function
        
        ''' <summary>
        ''' Asynchronous contract member for GetELabSpcLib. It passes the empty request to the
        ''' channel and returns the Task.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function GetELabSpcLibAsync(ByVal request As miteNo.ServiceReference_Biz.GetELabSpcLibRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference_Biz.GetELabSpcLibResponse) Implements miteNo.ServiceReference_Biz.ELabLibServiceSoap.GetELabSpcLibAsync
            Return MyBase.Channel.GetELabSpcLibAsync(request)
        End Function
        
        ''' <summary>
        ''' Asynchronous parameterless helper. It builds the same empty request as the synchronous
        ''' form and returns the Task of the whole GetELabSpcLibResponse.
        ''' </summary>
        Public Function GetELabSpcLibAsync() As System.Threading.Tasks.Task(Of miteNo.ServiceReference_Biz.GetELabSpcLibResponse)
            Dim inValue As miteNo.ServiceReference_Biz.GetELabSpcLibRequest = New miteNo.ServiceReference_Biz.GetELabSpcLibRequest()
            inValue.Body = New miteNo.ServiceReference_Biz.GetELabSpcLibRequestBody()
            Return CType(Me,miteNo.ServiceReference_Biz.ELabLibServiceSoap).GetELabSpcLibAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Contract member for GetELabSpcLibParse. Like GetELabSpcLib, it takes a request that
        ''' holds no fields.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function GetELabSpcLibParse(ByVal request As miteNo.ServiceReference_Biz.GetELabSpcLibParseRequest) As miteNo.ServiceReference_Biz.GetELabSpcLibParseResponse Implements miteNo.ServiceReference_Biz.ELabLibServiceSoap.GetELabSpcLibParse
            Return MyBase.Channel.GetELabSpcLibParse(request)
        End Function
        
        ''' <summary>
        ''' Parameterless helper for GetELabSpcLibParse. It is a separate operation from
        ''' GetELabSpcLib even though both send an empty body, and its answer is read from
        ''' GetELabSpcLibParseResult.
        ''' </summary>
        Public Function GetELabSpcLibParse() As String
            Dim inValue As miteNo.ServiceReference_Biz.GetELabSpcLibParseRequest = New miteNo.ServiceReference_Biz.GetELabSpcLibParseRequest()
            inValue.Body = New miteNo.ServiceReference_Biz.GetELabSpcLibParseRequestBody()
            Dim retVal As miteNo.ServiceReference_Biz.GetELabSpcLibParseResponse = CType(Me,miteNo.ServiceReference_Biz.ELabLibServiceSoap).GetELabSpcLibParse(inValue)
            Return retVal.Body.GetELabSpcLibParseResult
        End Function
        
        ''' <summary>
        ''' Asynchronous contract member for GetELabSpcLibParse. It returns the channel's Task
        ''' unchanged.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function GetELabSpcLibParseAsync(ByVal request As miteNo.ServiceReference_Biz.GetELabSpcLibParseRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference_Biz.GetELabSpcLibParseResponse) Implements miteNo.ServiceReference_Biz.ELabLibServiceSoap.GetELabSpcLibParseAsync
            Return MyBase.Channel.GetELabSpcLibParseAsync(request)
        End Function
        
        ''' <summary>
        ''' Asynchronous helper for GetELabSpcLibParse. It attaches an empty body and returns the
        ''' Task of the full response.
        ''' </summary>
        Public Function GetELabSpcLibParseAsync() As System.Threading.Tasks.Task(Of miteNo.ServiceReference_Biz.GetELabSpcLibParseResponse)
            Dim inValue As miteNo.ServiceReference_Biz.GetELabSpcLibParseRequest = New miteNo.ServiceReference_Biz.GetELabSpcLibParseRequest()
            inValue.Body = New miteNo.ServiceReference_Biz.GetELabSpcLibParseRequestBody()
            Return CType(Me,miteNo.ServiceReference_Biz.ELabLibServiceSoap).GetELabSpcLibParseAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Contract member for GetFtp, published under the prefixed name so the plain name stays
        ''' free for the string helper.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ServiceReference_Biz_ELabLibServiceSoap_GetFtp(ByVal request As miteNo.ServiceReference_Biz.GetFtpRequest) As miteNo.ServiceReference_Biz.GetFtpResponse Implements miteNo.ServiceReference_Biz.ELabLibServiceSoap.GetFtp
            Return MyBase.Channel.GetFtp(request)
        End Function
        
        ''' <summary>
        ''' One-string helper for GetFtp. The argument goes into param and the reply string from
        ''' GetFtpResult is returned without interpretation.
        ''' </summary>
        Public Function GetFtp(ByVal param As String) As String
            Dim inValue As miteNo.ServiceReference_Biz.GetFtpRequest = New miteNo.ServiceReference_Biz.GetFtpRequest()
            inValue.Body = New miteNo.ServiceReference_Biz.GetFtpRequestBody()
            inValue.Body.param = param
            Dim retVal As miteNo.ServiceReference_Biz.GetFtpResponse = CType(Me,miteNo.ServiceReference_Biz.ELabLibServiceSoap).GetFtp(inValue)
            Return retVal.Body.GetFtpResult
        End Function
        
        ''' <summary>
        ''' Asynchronous contract member for GetFtp. The Task completes with the whole
        ''' GetFtpResponse message.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ServiceReference_Biz_ELabLibServiceSoap_GetFtpAsync(ByVal request As miteNo.ServiceReference_Biz.GetFtpRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference_Biz.GetFtpResponse) Implements miteNo.ServiceReference_Biz.ELabLibServiceSoap.GetFtpAsync
            Return MyBase.Channel.GetFtpAsync(request)
        End Function
        
        ''' <summary>
        ''' Asynchronous helper for GetFtp. The caller awaits the Task and reads .Body.GetFtpResult.
        ''' </summary>
        Public Function GetFtpAsync(ByVal param As String) As System.Threading.Tasks.Task(Of miteNo.ServiceReference_Biz.GetFtpResponse)
            Dim inValue As miteNo.ServiceReference_Biz.GetFtpRequest = New miteNo.ServiceReference_Biz.GetFtpRequest()
            inValue.Body = New miteNo.ServiceReference_Biz.GetFtpRequestBody()
            inValue.Body.param = param
            Return CType(Me,miteNo.ServiceReference_Biz.ELabLibServiceSoap).GetFtpAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Contract member for GetFtpParse. It forwards the request message to the channel as
        ''' given.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ServiceReference_Biz_ELabLibServiceSoap_GetFtpParse(ByVal request As miteNo.ServiceReference_Biz.GetFtpParseRequest) As miteNo.ServiceReference_Biz.GetFtpParseResponse Implements miteNo.ServiceReference_Biz.ELabLibServiceSoap.GetFtpParse
            Return MyBase.Channel.GetFtpParse(request)
        End Function
        
        ''' <summary>
        ''' Helper for GetFtpParse with the same single-param shape as GetFtp. It is a separate
        ''' operation, and its result comes from GetFtpParseResult.
        ''' </summary>
        Public Function GetFtpParse(ByVal param As String) As String
            Dim inValue As miteNo.ServiceReference_Biz.GetFtpParseRequest = New miteNo.ServiceReference_Biz.GetFtpParseRequest()
            inValue.Body = New miteNo.ServiceReference_Biz.GetFtpParseRequestBody()
            inValue.Body.param = param
            Dim retVal As miteNo.ServiceReference_Biz.GetFtpParseResponse = CType(Me,miteNo.ServiceReference_Biz.ELabLibServiceSoap).GetFtpParse(inValue)
            Return retVal.Body.GetFtpParseResult
        End Function
        
        ''' <summary>
        ''' Asynchronous contract member for GetFtpParse. It hands back the channel's Task.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ServiceReference_Biz_ELabLibServiceSoap_GetFtpParseAsync(ByVal request As miteNo.ServiceReference_Biz.GetFtpParseRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference_Biz.GetFtpParseResponse) Implements miteNo.ServiceReference_Biz.ELabLibServiceSoap.GetFtpParseAsync
            Return MyBase.Channel.GetFtpParseAsync(request)
        End Function
        
        ''' <summary>
        ''' Asynchronous helper for GetFtpParse. It returns the Task of the full response instead of
        ''' a String.
        ''' </summary>
        Public Function GetFtpParseAsync(ByVal param As String) As System.Threading.Tasks.Task(Of miteNo.ServiceReference_Biz.GetFtpParseResponse)
            Dim inValue As miteNo.ServiceReference_Biz.GetFtpParseRequest = New miteNo.ServiceReference_Biz.GetFtpParseRequest()
            inValue.Body = New miteNo.ServiceReference_Biz.GetFtpParseRequestBody()
            inValue.Body.param = param
            Return CType(Me,miteNo.ServiceReference_Biz.ELabLibServiceSoap).GetFtpParseAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Contract member for GetAuth under its plain name. The request's body carries the id and
        ''' password fields, set by the caller or by the helper below.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function GetAuth(ByVal request As miteNo.ServiceReference_Biz.GetAuthRequest) As miteNo.ServiceReference_Biz.GetAuthResponse Implements miteNo.ServiceReference_Biz.ELabLibServiceSoap.GetAuth
            Return MyBase.Channel.GetAuth(request)
        End Function
        
        ''' <summary>
        ''' Puts id and password into the request body unchanged and returns GetAuthResult as a
        ''' String without interpreting it. Deciding what the returned text means is left to the
        ''' caller. Both parameters are String, so swapped arguments compile and are sent into the
        ''' wrong fields.
        ''' </summary>
        Public Function GetAuth(ByVal id As String, ByVal password As String) As String
            Dim inValue As miteNo.ServiceReference_Biz.GetAuthRequest = New miteNo.ServiceReference_Biz.GetAuthRequest()
            inValue.Body = New miteNo.ServiceReference_Biz.GetAuthRequestBody()
            inValue.Body.id = id
            inValue.Body.password = password
            Dim retVal As miteNo.ServiceReference_Biz.GetAuthResponse = CType(Me,miteNo.ServiceReference_Biz.ELabLibServiceSoap).GetAuth(inValue)
            Return retVal.Body.GetAuthResult
        End Function
        
        ''' <summary>
        ''' Asynchronous contract member for GetAuth. It returns the channel's Task unchanged.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function GetAuthAsync(ByVal request As miteNo.ServiceReference_Biz.GetAuthRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference_Biz.GetAuthResponse) Implements miteNo.ServiceReference_Biz.ELabLibServiceSoap.GetAuthAsync
            Return MyBase.Channel.GetAuthAsync(request)
        End Function
        
        ''' <summary>
        ''' Asynchronous helper for GetAuth. It fills id and password as the synchronous form does
        ''' and returns the Task of the whole GetAuthResponse.
        ''' </summary>
        Public Function GetAuthAsync(ByVal id As String, ByVal password As String) As System.Threading.Tasks.Task(Of miteNo.ServiceReference_Biz.GetAuthResponse)
            Dim inValue As miteNo.ServiceReference_Biz.GetAuthRequest = New miteNo.ServiceReference_Biz.GetAuthRequest()
            inValue.Body = New miteNo.ServiceReference_Biz.GetAuthRequestBody()
            inValue.Body.id = id
            inValue.Body.password = password
            Return CType(Me,miteNo.ServiceReference_Biz.ELabLibServiceSoap).GetAuthAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Contract member for GetLastONO under its plain name, next to the four-string helper of
        ''' the same name.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function GetLastONO(ByVal request As miteNo.ServiceReference_Biz.GetLastONORequest) As miteNo.ServiceReference_Biz.GetLastONOResponse Implements miteNo.ServiceReference_Biz.ELabLibServiceSoap.GetLastONO
            Return MyBase.Channel.GetLastONO(request)
        End Function
        
        ''' <summary>
        ''' Four strings map one to one onto cid, hosnum, cno and wno. For example, ("1", "2", "3",
        ''' "4") sends cid = "1", hosnum = "2", cno = "3", wno = "4". The reply string in
        ''' GetLastONOResult is returned as it is.
        ''' </summary>
        Public Function GetLastONO(ByVal cid As String, ByVal hosnum As String, ByVal cno As String, ByVal wno As String) As String
            Dim inValue As miteNo.ServiceReference_Biz.GetLastONORequest = New miteNo.ServiceReference_Biz.GetLastONORequest()
            inValue.Body = New miteNo.ServiceReference_Biz.GetLastONORequestBody()
            inValue.Body.cid = cid
            inValue.Body.hosnum = hosnum
            inValue.Body.cno = cno
            inValue.Body.wno = wno
            Dim retVal As miteNo.ServiceReference_Biz.GetLastONOResponse = CType(Me,miteNo.ServiceReference_Biz.ELabLibServiceSoap).GetLastONO(inValue)
            Return retVal.Body.GetLastONOResult
        End Function
        
        ''' <summary>
        ''' Asynchronous contract member for GetLastONO. It forwards the request and returns the
        ''' Task.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function GetLastONOAsync(ByVal request As miteNo.ServiceReference_Biz.GetLastONORequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference_Biz.GetLastONOResponse) Implements miteNo.ServiceReference_Biz.ELabLibServiceSoap.GetLastONOAsync
            Return MyBase.Channel.GetLastONOAsync(request)
        End Function
        
        ''' <summary>
        ''' Asynchronous four-string helper for GetLastONO. It keeps the same argument-to-field
        ''' mapping and returns the Task of the full response.
        ''' </summary>
        Public Function GetLastONOAsync(ByVal cid As String, ByVal hosnum As String, ByVal cno As String, ByVal wno As String) As System.Threading.Tasks.Task(Of miteNo.ServiceReference_Biz.GetLastONOResponse)
            Dim inValue As miteNo.ServiceReference_Biz.GetLastONORequest = New miteNo.ServiceReference_Biz.GetLastONORequest()
            inValue.Body = New miteNo.ServiceReference_Biz.GetLastONORequestBody()
            inValue.Body.cid = cid
            inValue.Body.hosnum = hosnum
            inValue.Body.cno = cno
            inValue.Body.wno = wno
            Return CType(Me,miteNo.ServiceReference_Biz.ELabLibServiceSoap).GetLastONOAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Contract member for GetLastONOParse, under the contract-prefixed name.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ServiceReference_Biz_ELabLibServiceSoap_GetLastONOParse(ByVal request As miteNo.ServiceReference_Biz.GetLastONOParseRequest) As miteNo.ServiceReference_Biz.GetLastONOParseResponse Implements miteNo.ServiceReference_Biz.ELabLibServiceSoap.GetLastONOParse
            Return MyBase.Channel.GetLastONOParse(request)
        End Function
        
        ''' <summary>
        ''' Helper for GetLastONOParse. Unlike most single-argument helpers, its body field is named
        ''' strData rather than param, and the reply comes from GetLastONOParseResult.
        ''' </summary>
        Public Function GetLastONOParse(ByVal strData As String) As String
            Dim inValue As miteNo.ServiceReference_Biz.GetLastONOParseRequest = New miteNo.ServiceReference_Biz.GetLastONOParseRequest()
            inValue.Body = New miteNo.ServiceReference_Biz.GetLastONOParseRequestBody()
            inValue.Body.strData = strData
            Dim retVal As miteNo.ServiceReference_Biz.GetLastONOParseResponse = CType(Me,miteNo.ServiceReference_Biz.ELabLibServiceSoap).GetLastONOParse(inValue)
            Return retVal.Body.GetLastONOParseResult
        End Function
        
        ''' <summary>
        ''' Asynchronous contract member for GetLastONOParse. It returns the channel's Task as it
        ''' is.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ServiceReference_Biz_ELabLibServiceSoap_GetLastONOParseAsync(ByVal request As miteNo.ServiceReference_Biz.GetLastONOParseRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference_Biz.GetLastONOParseResponse) Implements miteNo.ServiceReference_Biz.ELabLibServiceSoap.GetLastONOParseAsync
            Return MyBase.Channel.GetLastONOParseAsync(request)
        End Function
        
        ''' <summary>
        ''' Asynchronous helper for GetLastONOParse. It sets strData and returns the Task of the
        ''' whole response.
        ''' </summary>
        Public Function GetLastONOParseAsync(ByVal strData As String) As System.Threading.Tasks.Task(Of miteNo.ServiceReference_Biz.GetLastONOParseResponse)
            Dim inValue As miteNo.ServiceReference_Biz.GetLastONOParseRequest = New miteNo.ServiceReference_Biz.GetLastONOParseRequest()
            inValue.Body = New miteNo.ServiceReference_Biz.GetLastONOParseRequestBody()
            inValue.Body.strData = strData
            Return CType(Me,miteNo.ServiceReference_Biz.ELabLibServiceSoap).GetLastONOParseAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Contract member for GetLastLibDate. Its request carries no fields.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function GetLastLibDate(ByVal request As miteNo.ServiceReference_Biz.GetLastLibDateRequest) As miteNo.ServiceReference_Biz.GetLastLibDateResponse Implements miteNo.ServiceReference_Biz.ELabLibServiceSoap.GetLastLibDate
            Return MyBase.Channel.GetLastLibDate(request)
        End Function
        
        ''' <summary>
        ''' Parameterless helper. The result is a String taken from GetLastLibDateResult, and it is
        ''' not turned into a date value here, so any parsing is up to the caller.
        ''' </summary>
        Public Function GetLastLibDate() As String
            Dim inValue As miteNo.ServiceReference_Biz.GetLastLibDateRequest = New miteNo.ServiceReference_Biz.GetLastLibDateRequest()
            inValue.Body = New miteNo.ServiceReference_Biz.GetLastLibDateRequestBody()
            Dim retVal As miteNo.ServiceReference_Biz.GetLastLibDateResponse = CType(Me,miteNo.ServiceReference_Biz.ELabLibServiceSoap).GetLastLibDate(inValue)
            Return retVal.Body.GetLastLibDateResult
        End Function
        
        ''' <summary>
        ''' Asynchronous contract member for GetLastLibDate. It passes the empty request to the
        ''' channel.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function GetLastLibDateAsync(ByVal request As miteNo.ServiceReference_Biz.GetLastLibDateRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference_Biz.GetLastLibDateResponse) Implements miteNo.ServiceReference_Biz.ELabLibServiceSoap.GetLastLibDateAsync
            Return MyBase.Channel.GetLastLibDateAsync(request)
        End Function
        
        ''' <summary>
        ''' Asynchronous parameterless helper for GetLastLibDate. It returns the Task of the full
        ''' response message.
        ''' </summary>
        Public Function GetLastLibDateAsync() As System.Threading.Tasks.Task(Of miteNo.ServiceReference_Biz.GetLastLibDateResponse)
            Dim inValue As miteNo.ServiceReference_Biz.GetLastLibDateRequest = New miteNo.ServiceReference_Biz.GetLastLibDateRequest()
            inValue.Body = New miteNo.ServiceReference_Biz.GetLastLibDateRequestBody()
            Return CType(Me,miteNo.ServiceReference_Biz.ELabLibServiceSoap).GetLastLibDateAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Contract member for HRequestServerSend, published under the prefixed name so the plain
        ''' name can take the XML string.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ServiceReference_Biz_ELabLibServiceSoap_HRequestServerSend(ByVal request As miteNo.ServiceReference_Biz.HRequestServerSendRequest) As miteNo.ServiceReference_Biz.HRequestServerSendResponse Implements miteNo.ServiceReference_Biz.ELabLibServiceSoap.HRequestServerSend
            Return MyBase.Channel.HRequestServerSend(request)
        End Function
        
        ''' <summary>
        ''' Returns an Integer, not a String, read from HRequestServerSendResult; its meaning is
        ''' defined by the service. The requestXml text is placed into the body as a plain string
        ''' field and is not parsed or checked here, so any problem with its content can only be
        ''' detected by the service.
        ''' </summary>
        Public Function HRequestServerSend(ByVal requestXml As String) As Integer
            Dim inValue As miteNo.ServiceReference_Biz.HRequestServerSendRequest = New miteNo.ServiceReference_Biz.HRequestServerSendRequest()
            inValue.Body = New miteNo.ServiceReference_Biz.HRequestServerSendRequestBody()
            inValue.Body.requestXml = requestXml
            Dim retVal As miteNo.ServiceReference_Biz.HRequestServerSendResponse = CType(Me,miteNo.ServiceReference_Biz.ELabLibServiceSoap).HRequestServerSend(inValue)
            Return retVal.Body.HRequestServerSendResult
        End Function
        
        ''' <summary>
        ''' Asynchronous contract member for HRequestServerSend. The Task completes with the
        ''' response message whose body holds the Integer result.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ServiceReference_Biz_ELabLibServiceSoap_HRequestServerSendAsync(ByVal request As miteNo.ServiceReference_Biz.HRequestServerSendRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference_Biz.HRequestServerSendResponse) Implements miteNo.ServiceReference_Biz.ELabLibServiceSoap.HRequestServerSendAsync
            Return MyBase.Channel.HRequestServerSendAsync(request)
        End Function
        
        ''' <summary>
        ''' Asynchronous helper for HRequestServerSend. The awaiting caller reads
        ''' .Body.HRequestServerSendResult, an Integer.
        ''' </summary>
        Public Function HRequestServerSendAsync(ByVal requestXml As String) As System.Threading.Tasks.Task(Of miteNo.ServiceReference_Biz.HRequestServerSendResponse)
            Dim inValue As miteNo.ServiceReference_Biz.HRequestServerSendRequest = New miteNo.ServiceReference_Biz.HRequestServerSendRequest()
            inValue.Body = New miteNo.ServiceReference_Biz.HRequestServerSendRequestBody()
            inValue.Body.requestXml = requestXml
            Return CType(Me,miteNo.ServiceReference_Biz.ELabLibServiceSoap).HRequestServerSendAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Contract member for HRequestServerSendParse, under the contract-prefixed name.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ServiceReference_Biz_ELabLibServiceSoap_HRequestServerSendParse(ByVal request As miteNo.ServiceReference_Biz.HRequestServerSendParseRequest) As miteNo.ServiceReference_Biz.HRequestServerSendParseResponse Implements miteNo.ServiceReference_Biz.ELabLibServiceSoap.HRequestServerSendParse
            Return MyBase.Channel.HRequestServerSendParse(request)
        End Function
        
        ''' <summary>
        ''' Helper for HRequestServerSendParse. It fills the requestStr field and returns a String,
        ''' whereas HRequestServerSend takes requestXml and returns an Integer, so the two are not
        ''' interchangeable at a call site.
        ''' </summary>
        Public Function HRequestServerSendParse(ByVal requestStr As String) As String
            Dim inValue As miteNo.ServiceReference_Biz.HRequestServerSendParseRequest = New miteNo.ServiceReference_Biz.HRequestServerSendParseRequest()
            inValue.Body = New miteNo.ServiceReference_Biz.HRequestServerSendParseRequestBody()
            inValue.Body.requestStr = requestStr
            Dim retVal As miteNo.ServiceReference_Biz.HRequestServerSendParseResponse = CType(Me,miteNo.ServiceReference_Biz.ELabLibServiceSoap).HRequestServerSendParse(inValue)
            Return retVal.Body.HRequestServerSendParseResult
        End Function
        
        ''' <summary>
        ''' Asynchronous contract member for HRequestServerSendParse. It returns the channel's Task
        ''' unchanged.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ServiceReference_Biz_ELabLibServiceSoap_HRequestServerSendParseAsync(ByVal request As miteNo.ServiceReference_Biz.HRequestServerSendParseRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference_Biz.HRequestServerSendParseResponse) Implements miteNo.ServiceReference_Biz.ELabLibServiceSoap.HRequestServerSendParseAsync
            Return MyBase.Channel.HRequestServerSendParseAsync(request)
        End Function
        
        ''' <summary>
        ''' Asynchronous helper for HRequestServerSendParse. It returns the Task of the whole
        ''' response.
        ''' </summary>
        Public Function HRequestServerSendParseAsync(ByVal requestStr As String) As System.Threading.Tasks.Task(Of miteNo.ServiceReference_Biz.HRequestServerSendParseResponse)
            Dim inValue As miteNo.ServiceReference_Biz.HRequestServerSendParseRequest = New miteNo.ServiceReference_Biz.HRequestServerSendParseRequest()
            inValue.Body = New miteNo.ServiceReference_Biz.HRequestServerSendParseRequestBody()
            inValue.Body.requestStr = requestStr
            Return CType(Me,miteNo.ServiceReference_Biz.ELabLibServiceSoap).HRequestServerSendParseAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Contract member for HRequestCancel under its plain name, next to the five-string helper.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function HRequestCancel(ByVal request As miteNo.ServiceReference_Biz.HRequestCancelRequest) As miteNo.ServiceReference_Biz.HRequestCancelResponse Implements miteNo.ServiceReference_Biz.ELabLibServiceSoap.HRequestCancel
            Return MyBase.Channel.HRequestCancel(request)
        End Function
        
        ''' <summary>
        ''' Five strings map onto cId, hosNum, cNo, wNo and oNo, and the result is an Integer. The
        ''' first four parameters have the same names as GetLastONO's, in the same order, with oNo
        ''' added last; the body field names use different capitals (cId versus cid) because each
        ''' body class defines its own.
        ''' </summary>
        Public Function HRequestCancel(ByVal cId As String, ByVal hosNum As String, ByVal cNo As String, ByVal wNo As String, ByVal oNo As String) As Integer
            Dim inValue As miteNo.ServiceReference_Biz.HRequestCancelRequest = New miteNo.ServiceReference_Biz.HRequestCancelRequest()
            inValue.Body = New miteNo.ServiceReference_Biz.HRequestCancelRequestBody()
            inValue.Body.cId = cId
            inValue.Body.hosNum = hosNum
            inValue.Body.cNo = cNo
            inValue.Body.wNo = wNo
            inValue.Body.oNo = oNo
            Dim retVal As miteNo.ServiceReference_Biz.HRequestCancelResponse = CType(Me,miteNo.ServiceReference_Biz.ELabLibServiceSoap).HRequestCancel(inValue)
            Return retVal.Body.HRequestCancelResult
        End Function
        
        ''' <summary>
        ''' Asynchronous contract member for HRequestCancel. It forwards the request and returns the
        ''' Task.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function HRequestCancelAsync(ByVal request As miteNo.ServiceReference_Biz.HRequestCancelRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference_Biz.HRequestCancelResponse) Implements miteNo.ServiceReference_Biz.ELabLibServiceSoap.HRequestCancelAsync
            Return MyBase.Channel.HRequestCancelAsync(request)
        End Function
        
        ''' <summary>
        ''' Asynchronous five-string helper for HRequestCancel. After completion, the caller reads
        ''' the Integer from .Body.HRequestCancelResult.
        ''' </summary>
        Public Function HRequestCancelAsync(ByVal cId As String, ByVal hosNum As String, ByVal cNo As String, ByVal wNo As String, ByVal oNo As String) As System.Threading.Tasks.Task(Of miteNo.ServiceReference_Biz.HRequestCancelResponse)
            Dim inValue As miteNo.ServiceReference_Biz.HRequestCancelRequest = New miteNo.ServiceReference_Biz.HRequestCancelRequest()
            inValue.Body = New miteNo.ServiceReference_Biz.HRequestCancelRequestBody()
            inValue.Body.cId = cId
            inValue.Body.hosNum = hosNum
            inValue.Body.cNo = cNo
            inValue.Body.wNo = wNo
            inValue.Body.oNo = oNo
            Return CType(Me,miteNo.ServiceReference_Biz.ELabLibServiceSoap).HRequestCancelAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Contract member for HRequestCancelParse, under the prefixed name.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ServiceReference_Biz_ELabLibServiceSoap_HRequestCancelParse(ByVal request As miteNo.ServiceReference_Biz.HRequestCancelParseRequest) As miteNo.ServiceReference_Biz.HRequestCancelParseResponse Implements miteNo.ServiceReference_Biz.ELabLibServiceSoap.HRequestCancelParse
            Return MyBase.Channel.HRequestCancelParse(request)
        End Function
        
        ''' <summary>
        ''' Helper for HRequestCancelParse. It fills the strData field, as GetLastONOParse does, and
        ''' returns HRequestCancelParseResult as a String.
        ''' </summary>
        Public Function HRequestCancelParse(ByVal strData As String) As String
            Dim inValue As miteNo.ServiceReference_Biz.HRequestCancelParseRequest = New miteNo.ServiceReference_Biz.HRequestCancelParseRequest()
            inValue.Body = New miteNo.ServiceReference_Biz.HRequestCancelParseRequestBody()
            inValue.Body.strData = strData
            Dim retVal As miteNo.ServiceReference_Biz.HRequestCancelParseResponse = CType(Me,miteNo.ServiceReference_Biz.ELabLibServiceSoap).HRequestCancelParse(inValue)
            Return retVal.Body.HRequestCancelParseResult
        End Function
        
        ''' <summary>
        ''' Asynchronous contract member for HRequestCancelParse. It returns the channel's Task as
        ''' it is.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ServiceReference_Biz_ELabLibServiceSoap_HRequestCancelParseAsync(ByVal request As miteNo.ServiceReference_Biz.HRequestCancelParseRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference_Biz.HRequestCancelParseResponse) Implements miteNo.ServiceReference_Biz.ELabLibServiceSoap.HRequestCancelParseAsync
            Return MyBase.Channel.HRequestCancelParseAsync(request)
        End Function
        
        ''' <summary>
        ''' Asynchronous helper for HRequestCancelParse. It returns the Task of the full response
        ''' message.
        ''' </summary>
        Public Function HRequestCancelParseAsync(ByVal strData As String) As System.Threading.Tasks.Task(Of miteNo.ServiceReference_Biz.HRequestCancelParseResponse)
            Dim inValue As miteNo.ServiceReference_Biz.HRequestCancelParseRequest = New miteNo.ServiceReference_Biz.HRequestCancelParseRequest()
            inValue.Body = New miteNo.ServiceReference_Biz.HRequestCancelParseRequestBody()
            inValue.Body.strData = strData
            Return CType(Me,miteNo.ServiceReference_Biz.ELabLibServiceSoap).HRequestCancelParseAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Contract member for SRequestCancelServerReceive under its plain name.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function SRequestCancelServerReceive(ByVal request As miteNo.ServiceReference_Biz.SRequestCancelServerReceiveRequest) As miteNo.ServiceReference_Biz.SRequestCancelServerReceiveResponse Implements miteNo.ServiceReference_Biz.ELabLibServiceSoap.SRequestCancelServerReceive
            Return MyBase.Channel.SRequestCancelServerReceive(request)
        End Function
        
        ''' <summary>
        ''' sCid, date1 and date2 go into the body as strings, with no format or order check here.
        ''' For example, a date1 later than date2 is sent unchanged, and any handling of that case
        ''' is up to the service.
        ''' </summary>
        Public Function SRequestCancelServerReceive(ByVal sCid As String, ByVal date1 As String, ByVal date2 As String) As String
            Dim inValue As miteNo.ServiceReference_Biz.SRequestCancelServerReceiveRequest = New miteNo.ServiceReference_Biz.SRequestCancelServerReceiveRequest()
            inValue.Body = New miteNo.ServiceReference_Biz.SRequestCancelServerReceiveRequestBody()
            inValue.Body.sCid = sCid
            inValue.Body.date1 = date1
            inValue.Body.date2 = date2
            Dim retVal As miteNo.ServiceReference_Biz.SRequestCancelServerReceiveResponse = CType(Me,miteNo.ServiceReference_Biz.ELabLibServiceSoap).SRequestCancelServerReceive(inValue)
            Return retVal.Body.SRequestCancelServerReceiveResult
        End Function
        
        ''' <summary>
        ''' Asynchronous contract member for SRequestCancelServerReceive. It returns the channel's
        ''' Task.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function SRequestCancelServerReceiveAsync(ByVal request As miteNo.ServiceReference_Biz.SRequestCancelServerReceiveRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference_Biz.SRequestCancelServerReceiveResponse) Implements miteNo.ServiceReference_Biz.ELabLibServiceSoap.SRequestCancelServerReceiveAsync
            Return MyBase.Channel.SRequestCancelServerReceiveAsync(request)
        End Function
        
        ''' <summary>
        ''' Asynchronous three-string helper for SRequestCancelServerReceive. The caller unwraps
        ''' SRequestCancelServerReceiveResult from the completed response.
        ''' </summary>
        Public Function SRequestCancelServerReceiveAsync(ByVal sCid As String, ByVal date1 As String, ByVal date2 As String) As System.Threading.Tasks.Task(Of miteNo.ServiceReference_Biz.SRequestCancelServerReceiveResponse)
            Dim inValue As miteNo.ServiceReference_Biz.SRequestCancelServerReceiveRequest = New miteNo.ServiceReference_Biz.SRequestCancelServerReceiveRequest()
            inValue.Body = New miteNo.ServiceReference_Biz.SRequestCancelServerReceiveRequestBody()
            inValue.Body.sCid = sCid
            inValue.Body.date1 = date1
            inValue.Body.date2 = date2
            Return CType(Me,miteNo.ServiceReference_Biz.ELabLibServiceSoap).SRequestCancelServerReceiveAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Contract member for SRequestServerReceive under its plain name.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function SRequestServerReceive(ByVal request As miteNo.ServiceReference_Biz.SRequestServerReceiveRequest) As miteNo.ServiceReference_Biz.SRequestServerReceiveResponse Implements miteNo.ServiceReference_Biz.ELabLibServiceSoap.SRequestServerReceive
            Return MyBase.Channel.SRequestServerReceive(request)
        End Function
        
        ''' <summary>
        ''' Same leading arguments as SRequestCancelServerReceive, with status added at the end. For
        ''' example, ("C", "D1", "D2", "S") sends sCid = "C", date1 = "D1", date2 = "D2", status =
        ''' "S".
        ''' </summary>
        Public Function SRequestServerReceive(ByVal sCid As String, ByVal date1 As String, ByVal date2 As String, ByVal status As String) As String
            Dim inValue As miteNo.ServiceReference_Biz.SRequestServerReceiveRequest = New miteNo.ServiceReference_Biz.SRequestServerReceiveRequest()
            inValue.Body = New miteNo.ServiceReference_Biz.SRequestServerReceiveRequestBody()
            inValue.Body.sCid = sCid
            inValue.Body.date1 = date1
            inValue.Body.date2 = date2
            inValue.Body.status = status
            Dim retVal As miteNo.ServiceReference_Biz.SRequestServerReceiveResponse = CType(Me,miteNo.ServiceReference_Biz.ELabLibServiceSoap).SRequestServerReceive(inValue)
            Return retVal.Body.SRequestServerReceiveResult
        End Function
        
        ''' <summary>
        ''' Asynchronous contract member for SRequestServerReceive. It forwards the request message
        ''' unchanged.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function SRequestServerReceiveAsync(ByVal request As miteNo.ServiceReference_Biz.SRequestServerReceiveRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference_Biz.SRequestServerReceiveResponse) Implements miteNo.ServiceReference_Biz.ELabLibServiceSoap.SRequestServerReceiveAsync
            Return MyBase.Channel.SRequestServerReceiveAsync(request)
        End Function
        
        ''' <summary>
        ''' Asynchronous four-string helper for SRequestServerReceive. It returns the Task of the
        ''' whole response.
        ''' </summary>
        Public Function SRequestServerReceiveAsync(ByVal sCid As String, ByVal date1 As String, ByVal date2 As String, ByVal status As String) As System.Threading.Tasks.Task(Of miteNo.ServiceReference_Biz.SRequestServerReceiveResponse)
            Dim inValue As miteNo.ServiceReference_Biz.SRequestServerReceiveRequest = New miteNo.ServiceReference_Biz.SRequestServerReceiveRequest()
            inValue.Body = New miteNo.ServiceReference_Biz.SRequestServerReceiveRequestBody()
            inValue.Body.sCid = sCid
            inValue.Body.date1 = date1
            inValue.Body.date2 = date2
            inValue.Body.status = status
            Return CType(Me,miteNo.ServiceReference_Biz.ELabLibServiceSoap).SRequestServerReceiveAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Contract member for SRequestServerReceiveHospital under its plain name.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function SRequestServerReceiveHospital(ByVal request As miteNo.ServiceReference_Biz.SRequestServerReceiveHospitalRequest) As miteNo.ServiceReference_Biz.SRequestServerReceiveHospitalResponse Implements miteNo.ServiceReference_Biz.ELabLibServiceSoap.SRequestServerReceiveHospital
            Return MyBase.Channel.SRequestServerReceiveHospital(request)
        End Function
        
        ''' <summary>
        ''' Compared with SRequestServerReceive, sHosNum is inserted second, between sCid and date1,
        ''' not added at the end. A positional call adapted from that method needs its new argument
        ''' in the second slot, or every later field shifts by one without any compile error.
        ''' </summary>
        Public Function SRequestServerReceiveHospital(ByVal sCid As String, ByVal sHosNum As String, ByVal date1 As String, ByVal date2 As String, ByVal status As String) As String
            Dim inValue As miteNo.ServiceReference_Biz.SRequestServerReceiveHospitalRequest = New miteNo.ServiceReference_Biz.SRequestServerReceiveHospitalRequest()
            inValue.Body = New miteNo.ServiceReference_Biz.SRequestServerReceiveHospitalRequestBody()
            inValue.Body.sCid = sCid
            inValue.Body.sHosNum = sHosNum
            inValue.Body.date1 = date1
            inValue.Body.date2 = date2
            inValue.Body.status = status
            Dim retVal As miteNo.ServiceReference_Biz.SRequestServerReceiveHospitalResponse = CType(Me,miteNo.ServiceReference_Biz.ELabLibServiceSoap).SRequestServerReceiveHospital(inValue)
            Return retVal.Body.SRequestServerReceiveHospitalResult
        End Function
        
        ''' <summary>
        ''' Asynchronous contract member for SRequestServerReceiveHospital. It returns the channel's
        ''' Task unchanged.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function SRequestServerReceiveHospitalAsync(ByVal request As miteNo.ServiceReference_Biz.SRequestServerReceiveHospitalRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference_Biz.SRequestServerReceiveHospitalResponse) Implements miteNo.ServiceReference_Biz.ELabLibServiceSoap.SRequestServerReceiveHospitalAsync
            Return MyBase.Channel.SRequestServerReceiveHospitalAsync(request)
        End Function
        
        ''' <summary>
        ''' Asynchronous five-string helper for SRequestServerReceiveHospital. It uses the same
        ''' argument order as the synchronous form.
        ''' </summary>
        Public Function SRequestServerReceiveHospitalAsync(ByVal sCid As String, ByVal sHosNum As String, ByVal date1 As String, ByVal date2 As String, ByVal status As String) As System.Threading.Tasks.Task(Of miteNo.ServiceReference_Biz.SRequestServerReceiveHospitalResponse)
            Dim inValue As miteNo.ServiceReference_Biz.SRequestServerReceiveHospitalRequest = New miteNo.ServiceReference_Biz.SRequestServerReceiveHospitalRequest()
            inValue.Body = New miteNo.ServiceReference_Biz.SRequestServerReceiveHospitalRequestBody()
            inValue.Body.sCid = sCid
            inValue.Body.sHosNum = sHosNum
            inValue.Body.date1 = date1
            inValue.Body.date2 = date2
            inValue.Body.status = status
            Return CType(Me,miteNo.ServiceReference_Biz.ELabLibServiceSoap).SRequestServerReceiveHospitalAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Contract member for HResultServerReceive under its plain name.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function HResultServerReceive(ByVal request As miteNo.ServiceReference_Biz.HResultServerReceiveRequest) As miteNo.ServiceReference_Biz.HResultServerReceiveResponse Implements miteNo.ServiceReference_Biz.ELabLibServiceSoap.HResultServerReceive
            Return MyBase.Channel.HResultServerReceive(request)
        End Function
        
        ''' <summary>
        ''' hosNum, date1, date2 and status map straight onto the body fields of the same names, and
        ''' HResultServerReceiveResult comes back as a String. The strings are not checked on this
        ''' side.
        ''' </summary>
        Public Function HResultServerReceive(ByVal hosNum As String, ByVal date1 As String, ByVal date2 As String, ByVal status As String) As String
            Dim inValue As miteNo.ServiceReference_Biz.HResultServerReceiveRequest = New miteNo.ServiceReference_Biz.HResultServerReceiveRequest()
            inValue.Body = New miteNo.ServiceReference_Biz.HResultServerReceiveRequestBody()
            inValue.Body.hosNum = hosNum
            inValue.Body.date1 = date1
            inValue.Body.date2 = date2
            inValue.Body.status = status
            Dim retVal As miteNo.ServiceReference_Biz.HResultServerReceiveResponse = CType(Me,miteNo.ServiceReference_Biz.ELabLibServiceSoap).HResultServerReceive(inValue)
            Return retVal.Body.HResultServerReceiveResult
        End Function
        
        ''' <summary>
        ''' Asynchronous contract member for HResultServerReceive. It returns the Task of the
        ''' response message.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function HResultServerReceiveAsync(ByVal request As miteNo.ServiceReference_Biz.HResultServerReceiveRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference_Biz.HResultServerReceiveResponse) Implements miteNo.ServiceReference_Biz.ELabLibServiceSoap.HResultServerReceiveAsync
            Return MyBase.Channel.HResultServerReceiveAsync(request)
        End Function
        
        ''' <summary>
        ''' Asynchronous four-string helper for HResultServerReceive. The caller reads the result
        ''' from the completed response's body.
        ''' </summary>
        Public Function HResultServerReceiveAsync(ByVal hosNum As String, ByVal date1 As String, ByVal date2 As String, ByVal status As String) As System.Threading.Tasks.Task(Of miteNo.ServiceReference_Biz.HResultServerReceiveResponse)
            Dim inValue As miteNo.ServiceReference_Biz.HResultServerReceiveRequest = New miteNo.ServiceReference_Biz.HResultServerReceiveRequest()
            inValue.Body = New miteNo.ServiceReference_Biz.HResultServerReceiveRequestBody()
            inValue.Body.hosNum = hosNum
            inValue.Body.date1 = date1
            inValue.Body.date2 = date2
            inValue.Body.status = status
            Return CType(Me,miteNo.ServiceReference_Biz.ELabLibServiceSoap).HResultServerReceiveAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Contract member for HResultServerReceiveParse under its plain name.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function HResultServerReceiveParse(ByVal request As miteNo.ServiceReference_Biz.HResultServerReceiveParseRequest) As miteNo.ServiceReference_Biz.HResultServerReceiveParseResponse Implements miteNo.ServiceReference_Biz.ELabLibServiceSoap.HResultServerReceiveParse
            Return MyBase.Channel.HResultServerReceiveParse(request)
        End Function
        
        ''' <summary>
        ''' Takes exactly the same four arguments as HResultServerReceive but calls a different
        ''' operation with its own response field. Since the signatures match, the method name alone
        ''' decides which one runs.
        ''' </summary>
        Public Function HResultServerReceiveParse(ByVal hosNum As String, ByVal date1 As String, ByVal date2 As String, ByVal status As String) As String
            Dim inValue As miteNo.ServiceReference_Biz.HResultServerReceiveParseRequest = New miteNo.ServiceReference_Biz.HResultServerReceiveParseRequest()
            inValue.Body = New miteNo.ServiceReference_Biz.HResultServerReceiveParseRequestBody()
            inValue.Body.hosNum = hosNum
            inValue.Body.date1 = date1
            inValue.Body.date2 = date2
            inValue.Body.status = status
            Dim retVal As miteNo.ServiceReference_Biz.HResultServerReceiveParseResponse = CType(Me,miteNo.ServiceReference_Biz.ELabLibServiceSoap).HResultServerReceiveParse(inValue)
            Return retVal.Body.HResultServerReceiveParseResult
        End Function
        
        ''' <summary>
        ''' Asynchronous contract member for HResultServerReceiveParse. It forwards the request and
        ''' returns the Task.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function HResultServerReceiveParseAsync(ByVal request As miteNo.ServiceReference_Biz.HResultServerReceiveParseRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference_Biz.HResultServerReceiveParseResponse) Implements miteNo.ServiceReference_Biz.ELabLibServiceSoap.HResultServerReceiveParseAsync
            Return MyBase.Channel.HResultServerReceiveParseAsync(request)
        End Function
        
        ''' <summary>
        ''' Asynchronous helper for HResultServerReceiveParse. It returns the full response, so the
        ''' caller unwraps HResultServerReceiveParseResult.
        ''' </summary>
        Public Function HResultServerReceiveParseAsync(ByVal hosNum As String, ByVal date1 As String, ByVal date2 As String, ByVal status As String) As System.Threading.Tasks.Task(Of miteNo.ServiceReference_Biz.HResultServerReceiveParseResponse)
            Dim inValue As miteNo.ServiceReference_Biz.HResultServerReceiveParseRequest = New miteNo.ServiceReference_Biz.HResultServerReceiveParseRequest()
            inValue.Body = New miteNo.ServiceReference_Biz.HResultServerReceiveParseRequestBody()
            inValue.Body.hosNum = hosNum
            inValue.Body.date1 = date1
            inValue.Body.date2 = date2
            inValue.Body.status = status
            Return CType(Me,miteNo.ServiceReference_Biz.ELabLibServiceSoap).HResultServerReceiveParseAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Contract member for HResultServerReceivePatient under its plain name.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function HResultServerReceivePatient(ByVal request As miteNo.ServiceReference_Biz.HResultServerReceivePatientRequest) As miteNo.ServiceReference_Biz.HResultServerReceivePatientResponse Implements miteNo.ServiceReference_Biz.ELabLibServiceSoap.HResultServerReceivePatient
            Return MyBase.Channel.HResultServerReceivePatient(request)
        End Function
        
        ''' <summary>
        ''' hosNum, Cno and Wno fill the body fields of the same names, which here are capitalised
        ''' differently from GetLastONO's cno and wno because each body class defines its own
        ''' members. For example, ("H", "1", "2") sends hosNum = "H", Cno = "1", Wno = "2".
        ''' </summary>
        Public Function HResultServerReceivePatient(ByVal hosNum As String, ByVal Cno As String, ByVal Wno As String) As String
            Dim inValue As miteNo.ServiceReference_Biz.HResultServerReceivePatientRequest = New miteNo.ServiceReference_Biz.HResultServerReceivePatientRequest()
            inValue.Body = New miteNo.ServiceReference_Biz.HResultServerReceivePatientRequestBody()
            inValue.Body.hosNum = hosNum
            inValue.Body.Cno = Cno
            inValue.Body.Wno = Wno
            Dim retVal As miteNo.ServiceReference_Biz.HResultServerReceivePatientResponse = CType(Me,miteNo.ServiceReference_Biz.ELabLibServiceSoap).HResultServerReceivePatient(inValue)
            Return retVal.Body.HResultServerReceivePatientResult
        End Function
        
        ''' <summary>
        ''' Asynchronous contract member for HResultServerReceivePatient. It returns the channel's
        ''' Task unchanged.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function HResultServerReceivePatientAsync(ByVal request As miteNo.ServiceReference_Biz.HResultServerReceivePatientRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference_Biz.HResultServerReceivePatientResponse) Implements miteNo.ServiceReference_Biz.ELabLibServiceSoap.HResultServerReceivePatientAsync
            Return MyBase.Channel.HResultServerReceivePatientAsync(request)
        End Function
        
        ''' <summary>
        ''' Asynchronous three-string helper for HResultServerReceivePatient. It returns the Task of
        ''' the whole response.
        ''' </summary>
        Public Function HResultServerReceivePatientAsync(ByVal hosNum As String, ByVal Cno As String, ByVal Wno As String) As System.Threading.Tasks.Task(Of miteNo.ServiceReference_Biz.HResultServerReceivePatientResponse)
            Dim inValue As miteNo.ServiceReference_Biz.HResultServerReceivePatientRequest = New miteNo.ServiceReference_Biz.HResultServerReceivePatientRequest()
            inValue.Body = New miteNo.ServiceReference_Biz.HResultServerReceivePatientRequestBody()
            inValue.Body.hosNum = hosNum
            inValue.Body.Cno = Cno
            inValue.Body.Wno = Wno
            Return CType(Me,miteNo.ServiceReference_Biz.ELabLibServiceSoap).HResultServerReceivePatientAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Contract member for HResultServerReceivePatientParse under its plain name.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function HResultServerReceivePatientParse(ByVal request As miteNo.ServiceReference_Biz.HResultServerReceivePatientParseRequest) As miteNo.ServiceReference_Biz.HResultServerReceivePatientParseResponse Implements miteNo.ServiceReference_Biz.ELabLibServiceSoap.HResultServerReceivePatientParse
            Return MyBase.Channel.HResultServerReceivePatientParse(request)
        End Function
        
        ''' <summary>
        ''' Same three arguments as HResultServerReceivePatient, sent as the separate Parse
        ''' operation, with the answer read from HResultServerReceivePatientParseResult.
        ''' </summary>
        Public Function HResultServerReceivePatientParse(ByVal hosNum As String, ByVal Cno As String, ByVal Wno As String) As String
            Dim inValue As miteNo.ServiceReference_Biz.HResultServerReceivePatientParseRequest = New miteNo.ServiceReference_Biz.HResultServerReceivePatientParseRequest()
            inValue.Body = New miteNo.ServiceReference_Biz.HResultServerReceivePatientParseRequestBody()
            inValue.Body.hosNum = hosNum
            inValue.Body.Cno = Cno
            inValue.Body.Wno = Wno
            Dim retVal As miteNo.ServiceReference_Biz.HResultServerReceivePatientParseResponse = CType(Me,miteNo.ServiceReference_Biz.ELabLibServiceSoap).HResultServerReceivePatientParse(inValue)
            Return retVal.Body.HResultServerReceivePatientParseResult
        End Function
        
        ''' <summary>
        ''' Asynchronous contract member for HResultServerReceivePatientParse. It forwards the
        ''' request message.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function HResultServerReceivePatientParseAsync(ByVal request As miteNo.ServiceReference_Biz.HResultServerReceivePatientParseRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference_Biz.HResultServerReceivePatientParseResponse) Implements miteNo.ServiceReference_Biz.ELabLibServiceSoap.HResultServerReceivePatientParseAsync
            Return MyBase.Channel.HResultServerReceivePatientParseAsync(request)
        End Function
        
        ''' <summary>
        ''' Asynchronous helper for HResultServerReceivePatientParse. The caller unwraps the body
        ''' after awaiting.
        ''' </summary>
        Public Function HResultServerReceivePatientParseAsync(ByVal hosNum As String, ByVal Cno As String, ByVal Wno As String) As System.Threading.Tasks.Task(Of miteNo.ServiceReference_Biz.HResultServerReceivePatientParseResponse)
            Dim inValue As miteNo.ServiceReference_Biz.HResultServerReceivePatientParseRequest = New miteNo.ServiceReference_Biz.HResultServerReceivePatientParseRequest()
            inValue.Body = New miteNo.ServiceReference_Biz.HResultServerReceivePatientParseRequestBody()
            inValue.Body.hosNum = hosNum
            inValue.Body.Cno = Cno
            inValue.Body.Wno = Wno
            Return CType(Me,miteNo.ServiceReference_Biz.ELabLibServiceSoap).HResultServerReceivePatientParseAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Contract member for HResultServerUpdate, under the prefixed name.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ServiceReference_Biz_ELabLibServiceSoap_HResultServerUpdate(ByVal request As miteNo.ServiceReference_Biz.HResultServerUpdateRequest) As miteNo.ServiceReference_Biz.HResultServerUpdateResponse Implements miteNo.ServiceReference_Biz.ELabLibServiceSoap.HResultServerUpdate
            Return MyBase.Channel.HResultServerUpdate(request)
        End Function
        
        ''' <summary>
        ''' Sends requestXml as a string field and returns an Integer from
        ''' HResultServerUpdateResult. As with HRequestServerSend, the XML is not examined here, and
        ''' the meaning of the number is set by the service.
        ''' </summary>
        Public Function HResultServerUpdate(ByVal requestXml As String) As Integer
            Dim inValue As miteNo.ServiceReference_Biz.HResultServerUpdateRequest = New miteNo.ServiceReference_Biz.HResultServerUpdateRequest()
            inValue.Body = New miteNo.ServiceReference_Biz.HResultServerUpdateRequestBody()
            inValue.Body.requestXml = requestXml
            Dim retVal As miteNo.ServiceReference_Biz.HResultServerUpdateResponse = CType(Me,miteNo.ServiceReference_Biz.ELabLibServiceSoap).HResultServerUpdate(inValue)
            Return retVal.Body.HResultServerUpdateResult
        End Function
        
        ''' <summary>
        ''' Asynchronous contract member for HResultServerUpdate. It returns the channel's Task as
        ''' it is.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ServiceReference_Biz_ELabLibServiceSoap_HResultServerUpdateAsync(ByVal request As miteNo.ServiceReference_Biz.HResultServerUpdateRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference_Biz.HResultServerUpdateResponse) Implements miteNo.ServiceReference_Biz.ELabLibServiceSoap.HResultServerUpdateAsync
            Return MyBase.Channel.HResultServerUpdateAsync(request)
        End Function
        
        ''' <summary>
        ''' Asynchronous helper for HResultServerUpdate. After completion, the caller reads the
        ''' Integer result from the response body.
        ''' </summary>
        Public Function HResultServerUpdateAsync(ByVal requestXml As String) As System.Threading.Tasks.Task(Of miteNo.ServiceReference_Biz.HResultServerUpdateResponse)
            Dim inValue As miteNo.ServiceReference_Biz.HResultServerUpdateRequest = New miteNo.ServiceReference_Biz.HResultServerUpdateRequest()
            inValue.Body = New miteNo.ServiceReference_Biz.HResultServerUpdateRequestBody()
            inValue.Body.requestXml = requestXml
            Return CType(Me,miteNo.ServiceReference_Biz.ELabLibServiceSoap).HResultServerUpdateAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Contract member for HResultServerUpdateParse, under the prefixed name.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ServiceReference_Biz_ELabLibServiceSoap_HResultServerUpdateParse(ByVal request As miteNo.ServiceReference_Biz.HResultServerUpdateParseRequest) As miteNo.ServiceReference_Biz.HResultServerUpdateParseResponse Implements miteNo.ServiceReference_Biz.ELabLibServiceSoap.HResultServerUpdateParse
            Return MyBase.Channel.HResultServerUpdateParse(request)
        End Function
        
        ''' <summary>
        ''' Helper for HResultServerUpdateParse. It takes requestStr and returns a String, unlike
        ''' HResultServerUpdate's requestXml in and Integer out.
        ''' </summary>
        Public Function HResultServerUpdateParse(ByVal requestStr As String) As String
            Dim inValue As miteNo.ServiceReference_Biz.HResultServerUpdateParseRequest = New miteNo.ServiceReference_Biz.HResultServerUpdateParseRequest()
            inValue.Body = New miteNo.ServiceReference_Biz.HResultServerUpdateParseRequestBody()
            inValue.Body.requestStr = requestStr
            Dim retVal As miteNo.ServiceReference_Biz.HResultServerUpdateParseResponse = CType(Me,miteNo.ServiceReference_Biz.ELabLibServiceSoap).HResultServerUpdateParse(inValue)
            Return retVal.Body.HResultServerUpdateParseResult
        End Function
        
        ''' <summary>
        ''' Asynchronous contract member for HResultServerUpdateParse. It forwards the request
        ''' unchanged.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ServiceReference_Biz_ELabLibServiceSoap_HResultServerUpdateParseAsync(ByVal request As miteNo.ServiceReference_Biz.HResultServerUpdateParseRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference_Biz.HResultServerUpdateParseResponse) Implements miteNo.ServiceReference_Biz.ELabLibServiceSoap.HResultServerUpdateParseAsync
            Return MyBase.Channel.HResultServerUpdateParseAsync(request)
        End Function
        
        ''' <summary>
        ''' Asynchronous helper for HResultServerUpdateParse. It returns the Task of the full
        ''' response message.
        ''' </summary>
        Public Function HResultServerUpdateParseAsync(ByVal requestStr As String) As System.Threading.Tasks.Task(Of miteNo.ServiceReference_Biz.HResultServerUpdateParseResponse)
            Dim inValue As miteNo.ServiceReference_Biz.HResultServerUpdateParseRequest = New miteNo.ServiceReference_Biz.HResultServerUpdateParseRequest()
            inValue.Body = New miteNo.ServiceReference_Biz.HResultServerUpdateParseRequestBody()
            inValue.Body.requestStr = requestStr
            Return CType(Me,miteNo.ServiceReference_Biz.ELabLibServiceSoap).HResultServerUpdateParseAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Contract member for SResultServerSend, under the prefixed name.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ServiceReference_Biz_ELabLibServiceSoap_SResultServerSend(ByVal request As miteNo.ServiceReference_Biz.SResultServerSendRequest) As miteNo.ServiceReference_Biz.SResultServerSendResponse Implements miteNo.ServiceReference_Biz.ELabLibServiceSoap.SResultServerSend
            Return MyBase.Channel.SResultServerSend(request)
        End Function
        
        ''' <summary>
        ''' Its single field is resultXml rather than requestXml, and the reply is an Integer read
        ''' from SResultServerSendResult. The string is passed through unchanged.
        ''' </summary>
        Public Function SResultServerSend(ByVal resultXml As String) As Integer
            Dim inValue As miteNo.ServiceReference_Biz.SResultServerSendRequest = New miteNo.ServiceReference_Biz.SResultServerSendRequest()
            inValue.Body = New miteNo.ServiceReference_Biz.SResultServerSendRequestBody()
            inValue.Body.resultXml = resultXml
            Dim retVal As miteNo.ServiceReference_Biz.SResultServerSendResponse = CType(Me,miteNo.ServiceReference_Biz.ELabLibServiceSoap).SResultServerSend(inValue)
            Return retVal.Body.SResultServerSendResult
        End Function
        
        ''' <summary>
        ''' Asynchronous contract member for SResultServerSend. It returns the channel's Task.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ServiceReference_Biz_ELabLibServiceSoap_SResultServerSendAsync(ByVal request As miteNo.ServiceReference_Biz.SResultServerSendRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference_Biz.SResultServerSendResponse) Implements miteNo.ServiceReference_Biz.ELabLibServiceSoap.SResultServerSendAsync
            Return MyBase.Channel.SResultServerSendAsync(request)
        End Function
        
        ''' <summary>
        ''' Asynchronous helper for SResultServerSend. The caller reads the Integer from
        ''' .Body.SResultServerSendResult.
        ''' </summary>
        Public Function SResultServerSendAsync(ByVal resultXml As String) As System.Threading.Tasks.Task(Of miteNo.ServiceReference_Biz.SResultServerSendResponse)
            Dim inValue As miteNo.ServiceReference_Biz.SResultServerSendRequest = New miteNo.ServiceReference_Biz.SResultServerSendRequest()
            inValue.Body = New miteNo.ServiceReference_Biz.SResultServerSendRequestBody()
            inValue.Body.resultXml = resultXml
            Return CType(Me,miteNo.ServiceReference_Biz.ELabLibServiceSoap).SResultServerSendAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Contract member for HLabLibMapServerSend, under the prefixed name.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ServiceReference_Biz_ELabLibServiceSoap_HLabLibMapServerSend(ByVal request As miteNo.ServiceReference_Biz.HLabLibMapServerSendRequest) As miteNo.ServiceReference_Biz.HLabLibMapServerSendResponse Implements miteNo.ServiceReference_Biz.ELabLibServiceSoap.HLabLibMapServerSend
            Return MyBase.Channel.HLabLibMapServerSend(request)
        End Function
        
        ''' <summary>
        ''' Sends requestXml and returns an Integer from HLabLibMapServerSendResult, the same shape
        ''' as HRequestServerSend but a different operation.
        ''' </summary>
        Public Function HLabLibMapServerSend(ByVal requestXml As String) As Integer
            Dim inValue As miteNo.ServiceReference_Biz.HLabLibMapServerSendRequest = New miteNo.ServiceReference_Biz.HLabLibMapServerSendRequest()
            inValue.Body = New miteNo.ServiceReference_Biz.HLabLibMapServerSendRequestBody()
            inValue.Body.requestXml = requestXml
            Dim retVal As miteNo.ServiceReference_Biz.HLabLibMapServerSendResponse = CType(Me,miteNo.ServiceReference_Biz.ELabLibServiceSoap).HLabLibMapServerSend(inValue)
            Return retVal.Body.HLabLibMapServerSendResult
        End Function
        
        ''' <summary>
        ''' Asynchronous contract member for HLabLibMapServerSend. It forwards the request message.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ServiceReference_Biz_ELabLibServiceSoap_HLabLibMapServerSendAsync(ByVal request As miteNo.ServiceReference_Biz.HLabLibMapServerSendRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference_Biz.HLabLibMapServerSendResponse) Implements miteNo.ServiceReference_Biz.ELabLibServiceSoap.HLabLibMapServerSendAsync
            Return MyBase.Channel.HLabLibMapServerSendAsync(request)
        End Function
        
        ''' <summary>
        ''' Asynchronous helper for HLabLibMapServerSend. It returns the Task of the whole response.
        ''' </summary>
        Public Function HLabLibMapServerSendAsync(ByVal requestXml As String) As System.Threading.Tasks.Task(Of miteNo.ServiceReference_Biz.HLabLibMapServerSendResponse)
            Dim inValue As miteNo.ServiceReference_Biz.HLabLibMapServerSendRequest = New miteNo.ServiceReference_Biz.HLabLibMapServerSendRequest()
            inValue.Body = New miteNo.ServiceReference_Biz.HLabLibMapServerSendRequestBody()
            inValue.Body.requestXml = requestXml
            Return CType(Me,miteNo.ServiceReference_Biz.ELabLibServiceSoap).HLabLibMapServerSendAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Contract member for HLabLibMapServerSendParse, under the prefixed name.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ServiceReference_Biz_ELabLibServiceSoap_HLabLibMapServerSendParse(ByVal request As miteNo.ServiceReference_Biz.HLabLibMapServerSendParseRequest) As miteNo.ServiceReference_Biz.HLabLibMapServerSendParseResponse Implements miteNo.ServiceReference_Biz.ELabLibServiceSoap.HLabLibMapServerSendParse
            Return MyBase.Channel.HLabLibMapServerSendParse(request)
        End Function
        
        ''' <summary>
        ''' Helper for HLabLibMapServerSendParse. It fills requestStr and returns
        ''' HLabLibMapServerSendParseResult as a String.
        ''' </summary>
        Public Function HLabLibMapServerSendParse(ByVal requestStr As String) As String
            Dim inValue As miteNo.ServiceReference_Biz.HLabLibMapServerSendParseRequest = New miteNo.ServiceReference_Biz.HLabLibMapServerSendParseRequest()
            inValue.Body = New miteNo.ServiceReference_Biz.HLabLibMapServerSendParseRequestBody()
            inValue.Body.requestStr = requestStr
            Dim retVal As miteNo.ServiceReference_Biz.HLabLibMapServerSendParseResponse = CType(Me,miteNo.ServiceReference_Biz.ELabLibServiceSoap).HLabLibMapServerSendParse(inValue)
            Return retVal.Body.HLabLibMapServerSendParseResult
        End Function
        
        ''' <summary>
        ''' Asynchronous contract member for HLabLibMapServerSendParse. It returns the channel's
        ''' Task unchanged.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ServiceReference_Biz_ELabLibServiceSoap_HLabLibMapServerSendParseAsync(ByVal request As miteNo.ServiceReference_Biz.HLabLibMapServerSendParseRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference_Biz.HLabLibMapServerSendParseResponse) Implements miteNo.ServiceReference_Biz.ELabLibServiceSoap.HLabLibMapServerSendParseAsync
            Return MyBase.Channel.HLabLibMapServerSendParseAsync(request)
        End Function
        
        ''' <summary>
        ''' Asynchronous helper for HLabLibMapServerSendParse. The caller unwraps the body after
        ''' completion.
        ''' </summary>
        Public Function HLabLibMapServerSendParseAsync(ByVal requestStr As String) As System.Threading.Tasks.Task(Of miteNo.ServiceReference_Biz.HLabLibMapServerSendParseResponse)
            Dim inValue As miteNo.ServiceReference_Biz.HLabLibMapServerSendParseRequest = New miteNo.ServiceReference_Biz.HLabLibMapServerSendParseRequest()
            inValue.Body = New miteNo.ServiceReference_Biz.HLabLibMapServerSendParseRequestBody()
            inValue.Body.requestStr = requestStr
            Return CType(Me,miteNo.ServiceReference_Biz.ELabLibServiceSoap).HLabLibMapServerSendParseAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Contract member for SLabLibMapServerReceive, under the prefixed name.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ServiceReference_Biz_ELabLibServiceSoap_SLabLibMapServerReceive(ByVal request As miteNo.ServiceReference_Biz.SLabLibMapServerReceiveRequest) As miteNo.ServiceReference_Biz.SLabLibMapServerReceiveResponse Implements miteNo.ServiceReference_Biz.ELabLibServiceSoap.SLabLibMapServerReceive
            Return MyBase.Channel.SLabLibMapServerReceive(request)
        End Function
        
        ''' <summary>
        ''' Takes only sCid, with no date range or status, unlike the SRequest receive methods, and
        ''' returns SLabLibMapServerReceiveResult as a String.
        ''' </summary>
        Public Function SLabLibMapServerReceive(ByVal sCid As String) As String
            Dim inValue As miteNo.ServiceReference_Biz.SLabLibMapServerReceiveRequest = New miteNo.ServiceReference_Biz.SLabLibMapServerReceiveRequest()
            inValue.Body = New miteNo.ServiceReference_Biz.SLabLibMapServerReceiveRequestBody()
            inValue.Body.sCid = sCid
            Dim retVal As miteNo.ServiceReference_Biz.SLabLibMapServerReceiveResponse = CType(Me,miteNo.ServiceReference_Biz.ELabLibServiceSoap).SLabLibMapServerReceive(inValue)
            Return retVal.Body.SLabLibMapServerReceiveResult
        End Function
        
        ''' <summary>
        ''' Asynchronous contract member for SLabLibMapServerReceive. It forwards the request and
        ''' returns the Task.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ServiceReference_Biz_ELabLibServiceSoap_SLabLibMapServerReceiveAsync(ByVal request As miteNo.ServiceReference_Biz.SLabLibMapServerReceiveRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference_Biz.SLabLibMapServerReceiveResponse) Implements miteNo.ServiceReference_Biz.ELabLibServiceSoap.SLabLibMapServerReceiveAsync
            Return MyBase.Channel.SLabLibMapServerReceiveAsync(request)
        End Function
        
        ''' <summary>
        ''' Asynchronous helper for SLabLibMapServerReceive. It returns the Task of the full
        ''' response message.
        ''' </summary>
        Public Function SLabLibMapServerReceiveAsync(ByVal sCid As String) As System.Threading.Tasks.Task(Of miteNo.ServiceReference_Biz.SLabLibMapServerReceiveResponse)
            Dim inValue As miteNo.ServiceReference_Biz.SLabLibMapServerReceiveRequest = New miteNo.ServiceReference_Biz.SLabLibMapServerReceiveRequest()
            inValue.Body = New miteNo.ServiceReference_Biz.SLabLibMapServerReceiveRequestBody()
            inValue.Body.sCid = sCid
            Return CType(Me,miteNo.ServiceReference_Biz.ELabLibServiceSoap).SLabLibMapServerReceiveAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Contract member for SLabLibMapServerSend, under the prefixed name.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ServiceReference_Biz_ELabLibServiceSoap_SLabLibMapServerSend(ByVal request As miteNo.ServiceReference_Biz.SLabLibMapServerSendRequest) As miteNo.ServiceReference_Biz.SLabLibMapServerSendResponse Implements miteNo.ServiceReference_Biz.ELabLibServiceSoap.SLabLibMapServerSend
            Return MyBase.Channel.SLabLibMapServerSend(request)
        End Function
        
        ''' <summary>
        ''' Sends resultXml and returns an Integer from SLabLibMapServerSendResult. It has the same
        ''' argument and result types as SLabLibMapServerCreate below, so only the method name tells
        ''' the two apart.
        ''' </summary>
        Public Function SLabLibMapServerSend(ByVal resultXml As String) As Integer
            Dim inValue As miteNo.ServiceReference_Biz.SLabLibMapServerSendRequest = New miteNo.ServiceReference_Biz.SLabLibMapServerSendRequest()
            inValue.Body = New miteNo.ServiceReference_Biz.SLabLibMapServerSendRequestBody()
            inValue.Body.resultXml = resultXml
            Dim retVal As miteNo.ServiceReference_Biz.SLabLibMapServerSendResponse = CType(Me,miteNo.ServiceReference_Biz.ELabLibServiceSoap).SLabLibMapServerSend(inValue)
            Return retVal.Body.SLabLibMapServerSendResult
        End Function
        
        ''' <summary>
        ''' Asynchronous contract member for SLabLibMapServerSend. It returns the channel's Task as
        ''' it is.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ServiceReference_Biz_ELabLibServiceSoap_SLabLibMapServerSendAsync(ByVal request As miteNo.ServiceReference_Biz.SLabLibMapServerSendRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference_Biz.SLabLibMapServerSendResponse) Implements miteNo.ServiceReference_Biz.ELabLibServiceSoap.SLabLibMapServerSendAsync
            Return MyBase.Channel.SLabLibMapServerSendAsync(request)
        End Function
        
        ''' <summary>
        ''' Asynchronous helper for SLabLibMapServerSend. The caller reads the Integer from the
        ''' completed response.
        ''' </summary>
        Public Function SLabLibMapServerSendAsync(ByVal resultXml As String) As System.Threading.Tasks.Task(Of miteNo.ServiceReference_Biz.SLabLibMapServerSendResponse)
            Dim inValue As miteNo.ServiceReference_Biz.SLabLibMapServerSendRequest = New miteNo.ServiceReference_Biz.SLabLibMapServerSendRequest()
            inValue.Body = New miteNo.ServiceReference_Biz.SLabLibMapServerSendRequestBody()
            inValue.Body.resultXml = resultXml
            Return CType(Me,miteNo.ServiceReference_Biz.ELabLibServiceSoap).SLabLibMapServerSendAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Contract member for SLabLibMapServerCreate, under the prefixed name.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ServiceReference_Biz_ELabLibServiceSoap_SLabLibMapServerCreate(ByVal request As miteNo.ServiceReference_Biz.SLabLibMapServerCreateRequest) As miteNo.ServiceReference_Biz.SLabLibMapServerCreateResponse Implements miteNo.ServiceReference_Biz.ELabLibServiceSoap.SLabLibMapServerCreate
            Return MyBase.Channel.SLabLibMapServerCreate(request)
        End Function
        
        ''' <summary>
        ''' Sends resultXml as the SLabLibMapServerCreate operation and returns
        ''' SLabLibMapServerCreateResult as an Integer. Nothing on this side checks the string.
        ''' </summary>
        Public Function SLabLibMapServerCreate(ByVal resultXml As String) As Integer
            Dim inValue As miteNo.ServiceReference_Biz.SLabLibMapServerCreateRequest = New miteNo.ServiceReference_Biz.SLabLibMapServerCreateRequest()
            inValue.Body = New miteNo.ServiceReference_Biz.SLabLibMapServerCreateRequestBody()
            inValue.Body.resultXml = resultXml
            Dim retVal As miteNo.ServiceReference_Biz.SLabLibMapServerCreateResponse = CType(Me,miteNo.ServiceReference_Biz.ELabLibServiceSoap).SLabLibMapServerCreate(inValue)
            Return retVal.Body.SLabLibMapServerCreateResult
        End Function
        
        ''' <summary>
        ''' Asynchronous contract member for SLabLibMapServerCreate. It forwards the request
        ''' unchanged.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ServiceReference_Biz_ELabLibServiceSoap_SLabLibMapServerCreateAsync(ByVal request As miteNo.ServiceReference_Biz.SLabLibMapServerCreateRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference_Biz.SLabLibMapServerCreateResponse) Implements miteNo.ServiceReference_Biz.ELabLibServiceSoap.SLabLibMapServerCreateAsync
            Return MyBase.Channel.SLabLibMapServerCreateAsync(request)
        End Function
        
        ''' <summary>
        ''' Asynchronous helper for SLabLibMapServerCreate. It returns the Task of the whole
        ''' response.
        ''' </summary>
        Public Function SLabLibMapServerCreateAsync(ByVal resultXml As String) As System.Threading.Tasks.Task(Of miteNo.ServiceReference_Biz.SLabLibMapServerCreateResponse)
            Dim inValue As miteNo.ServiceReference_Biz.SLabLibMapServerCreateRequest = New miteNo.ServiceReference_Biz.SLabLibMapServerCreateRequest()
            inValue.Body = New miteNo.ServiceReference_Biz.SLabLibMapServerCreateRequestBody()
            inValue.Body.resultXml = resultXml
            Return CType(Me,miteNo.ServiceReference_Biz.ELabLibServiceSoap).SLabLibMapServerCreateAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Contract member for HLabLibMapServerReceive under its plain name.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function HLabLibMapServerReceive(ByVal request As miteNo.ServiceReference_Biz.HLabLibMapServerReceiveRequest) As miteNo.ServiceReference_Biz.HLabLibMapServerReceiveResponse Implements miteNo.ServiceReference_Biz.ELabLibServiceSoap.HLabLibMapServerReceive
            Return MyBase.Channel.HLabLibMapServerReceive(request)
        End Function
        
        ''' <summary>
        ''' Five strings map onto hosNum, ocsGroup, date1, date2 and status. For example, ("H", "G",
        ''' "D1", "D2", "S") fills the fields in that order. Compared with HResultServerReceive,
        ''' ocsGroup is inserted second, so positional calls copied from that method shift every
        ''' later field.
        ''' </summary>
        Public Function HLabLibMapServerReceive(ByVal hosNum As String, ByVal ocsGroup As String, ByVal date1 As String, ByVal date2 As String, ByVal status As String) As String
            Dim inValue As miteNo.ServiceReference_Biz.HLabLibMapServerReceiveRequest = New miteNo.ServiceReference_Biz.HLabLibMapServerReceiveRequest()
            inValue.Body = New miteNo.ServiceReference_Biz.HLabLibMapServerReceiveRequestBody()
            inValue.Body.hosNum = hosNum
            inValue.Body.ocsGroup = ocsGroup
            inValue.Body.date1 = date1
            inValue.Body.date2 = date2
            inValue.Body.status = status
            Dim retVal As miteNo.ServiceReference_Biz.HLabLibMapServerReceiveResponse = CType(Me,miteNo.ServiceReference_Biz.ELabLibServiceSoap).HLabLibMapServerReceive(inValue)
            Return retVal.Body.HLabLibMapServerReceiveResult
        End Function
        
        ''' <summary>
        ''' Asynchronous contract member for HLabLibMapServerReceive. It returns the channel's Task.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function HLabLibMapServerReceiveAsync(ByVal request As miteNo.ServiceReference_Biz.HLabLibMapServerReceiveRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference_Biz.HLabLibMapServerReceiveResponse) Implements miteNo.ServiceReference_Biz.ELabLibServiceSoap.HLabLibMapServerReceiveAsync
            Return MyBase.Channel.HLabLibMapServerReceiveAsync(request)
        End Function
        
        ''' <summary>
        ''' Asynchronous five-string helper for HLabLibMapServerReceive. It uses the same argument
        ''' order as the synchronous form.
        ''' </summary>
        Public Function HLabLibMapServerReceiveAsync(ByVal hosNum As String, ByVal ocsGroup As String, ByVal date1 As String, ByVal date2 As String, ByVal status As String) As System.Threading.Tasks.Task(Of miteNo.ServiceReference_Biz.HLabLibMapServerReceiveResponse)
            Dim inValue As miteNo.ServiceReference_Biz.HLabLibMapServerReceiveRequest = New miteNo.ServiceReference_Biz.HLabLibMapServerReceiveRequest()
            inValue.Body = New miteNo.ServiceReference_Biz.HLabLibMapServerReceiveRequestBody()
            inValue.Body.hosNum = hosNum
            inValue.Body.ocsGroup = ocsGroup
            inValue.Body.date1 = date1
            inValue.Body.date2 = date2
            inValue.Body.status = status
            Return CType(Me,miteNo.ServiceReference_Biz.ELabLibServiceSoap).HLabLibMapServerReceiveAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Contract member for HLabLibMapServerReceiveParse under its plain name.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function HLabLibMapServerReceiveParse(ByVal request As miteNo.ServiceReference_Biz.HLabLibMapServerReceiveParseRequest) As miteNo.ServiceReference_Biz.HLabLibMapServerReceiveParseResponse Implements miteNo.ServiceReference_Biz.ELabLibServiceSoap.HLabLibMapServerReceiveParse
            Return MyBase.Channel.HLabLibMapServerReceiveParse(request)
        End Function
        
        ''' <summary>
        ''' Same five arguments and order as HLabLibMapServerReceive, sent as the separate Parse
        ''' operation, with the answer read from HLabLibMapServerReceiveParseResult.
        ''' </summary>
        Public Function HLabLibMapServerReceiveParse(ByVal hosNum As String, ByVal ocsGroup As String, ByVal date1 As String, ByVal date2 As String, ByVal status As String) As String
            Dim inValue As miteNo.ServiceReference_Biz.HLabLibMapServerReceiveParseRequest = New miteNo.ServiceReference_Biz.HLabLibMapServerReceiveParseRequest()
            inValue.Body = New miteNo.ServiceReference_Biz.HLabLibMapServerReceiveParseRequestBody()
            inValue.Body.hosNum = hosNum
            inValue.Body.ocsGroup = ocsGroup
            inValue.Body.date1 = date1
            inValue.Body.date2 = date2
            inValue.Body.status = status
            Dim retVal As miteNo.ServiceReference_Biz.HLabLibMapServerReceiveParseResponse = CType(Me,miteNo.ServiceReference_Biz.ELabLibServiceSoap).HLabLibMapServerReceiveParse(inValue)
            Return retVal.Body.HLabLibMapServerReceiveParseResult
        End Function
        
        ''' <summary>
        ''' Asynchronous contract member for HLabLibMapServerReceiveParse. It forwards the request
        ''' message.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function HLabLibMapServerReceiveParseAsync(ByVal request As miteNo.ServiceReference_Biz.HLabLibMapServerReceiveParseRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference_Biz.HLabLibMapServerReceiveParseResponse) Implements miteNo.ServiceReference_Biz.ELabLibServiceSoap.HLabLibMapServerReceiveParseAsync
            Return MyBase.Channel.HLabLibMapServerReceiveParseAsync(request)
        End Function
        
        ''' <summary>
        ''' Asynchronous helper for HLabLibMapServerReceiveParse. The caller unwraps the body after
        ''' awaiting.
        ''' </summary>
        Public Function HLabLibMapServerReceiveParseAsync(ByVal hosNum As String, ByVal ocsGroup As String, ByVal date1 As String, ByVal date2 As String, ByVal status As String) As System.Threading.Tasks.Task(Of miteNo.ServiceReference_Biz.HLabLibMapServerReceiveParseResponse)
            Dim inValue As miteNo.ServiceReference_Biz.HLabLibMapServerReceiveParseRequest = New miteNo.ServiceReference_Biz.HLabLibMapServerReceiveParseRequest()
            inValue.Body = New miteNo.ServiceReference_Biz.HLabLibMapServerReceiveParseRequestBody()
            inValue.Body.hosNum = hosNum
            inValue.Body.ocsGroup = ocsGroup
            inValue.Body.date1 = date1
            inValue.Body.date2 = date2
            inValue.Body.status = status
            Return CType(Me,miteNo.ServiceReference_Biz.ELabLibServiceSoap).HLabLibMapServerReceiveParseAsync(inValue)
        End Function
        
        ''' <summary>
        ''' This operation uses no request or response message classes: the channel method takes no
        ''' argument and returns an Integer directly. That is why there is no separate helper
        ''' overload and the member has its plain name.
        ''' </summary>
        Public Function TestHRequest() As Integer Implements miteNo.ServiceReference_Biz.ELabLibServiceSoap.TestHRequest
            Return MyBase.Channel.TestHRequest
        End Function
        
        ''' <summary>
        ''' Returns Task(Of Integer) straight from the channel, so, unlike the other async members,
        ''' there is no Body to unwrap after awaiting.
        ''' </summary>
        Public Function TestHRequestAsync() As System.Threading.Tasks.Task(Of Integer) Implements miteNo.ServiceReference_Biz.ELabLibServiceSoap.TestHRequestAsync
            Return MyBase.Channel.TestHRequestAsync
        End Function
        
        ''' <summary>
        ''' Same wrapper-free shape as TestHRequest: no argument, with an Integer returned straight
        ''' from the channel.
        ''' </summary>
        Public Function TestSResult() As Integer Implements miteNo.ServiceReference_Biz.ELabLibServiceSoap.TestSResult
            Return MyBase.Channel.TestSResult
        End Function
        
        ''' <summary>
        ''' Asynchronous form of TestSResult. The Task's value is the Integer itself.
        ''' </summary>
        Public Function TestSResultAsync() As System.Threading.Tasks.Task(Of Integer) Implements miteNo.ServiceReference_Biz.ELabLibServiceSoap.TestSResultAsync
            Return MyBase.Channel.TestSResultAsync
        End Function
        
        ''' <summary>
        ''' Contract member for TestHMapSend under its plain name, taking the request message.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function TestHMapSend(ByVal request As miteNo.ServiceReference_Biz.TestHMapSendRequest) As miteNo.ServiceReference_Biz.TestHMapSendResponse Implements miteNo.ServiceReference_Biz.ELabLibServiceSoap.TestHMapSend
            Return MyBase.Channel.TestHMapSend(request)
        End Function
        
        ''' <summary>
        ''' szCID, szHOSNUM and szOCSGROUP map onto body fields of the same names, and
        ''' TestHMapSendResult comes back as an Integer. For example, ("C", "H", "G") sends them in
        ''' that order.
        ''' </summary>
        Public Function TestHMapSend(ByVal szCID As String, ByVal szHOSNUM As String, ByVal szOCSGROUP As String) As Integer
            Dim inValue As miteNo.ServiceReference_Biz.TestHMapSendRequest = New miteNo.ServiceReference_Biz.TestHMapSendRequest()
            inValue.Body = New miteNo.ServiceReference_Biz.TestHMapSendRequestBody()
            inValue.Body.szCID = szCID
            inValue.Body.szHOSNUM = szHOSNUM
            inValue.Body.szOCSGROUP = szOCSGROUP
            Dim retVal As miteNo.ServiceReference_Biz.TestHMapSendResponse = CType(Me,miteNo.ServiceReference_Biz.ELabLibServiceSoap).TestHMapSend(inValue)
            Return retVal.Body.TestHMapSendResult
        End Function
        
        ''' <summary>
        ''' Asynchronous contract member for TestHMapSend. It returns the channel's Task unchanged.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function TestHMapSendAsync(ByVal request As miteNo.ServiceReference_Biz.TestHMapSendRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference_Biz.TestHMapSendResponse) Implements miteNo.ServiceReference_Biz.ELabLibServiceSoap.TestHMapSendAsync
            Return MyBase.Channel.TestHMapSendAsync(request)
        End Function
        
        ''' <summary>
        ''' Asynchronous three-string helper for TestHMapSend. The caller reads the Integer from the
        ''' completed response's body.
        ''' </summary>
        Public Function TestHMapSendAsync(ByVal szCID As String, ByVal szHOSNUM As String, ByVal szOCSGROUP As String) As System.Threading.Tasks.Task(Of miteNo.ServiceReference_Biz.TestHMapSendResponse)
            Dim inValue As miteNo.ServiceReference_Biz.TestHMapSendRequest = New miteNo.ServiceReference_Biz.TestHMapSendRequest()
            inValue.Body = New miteNo.ServiceReference_Biz.TestHMapSendRequestBody()
            inValue.Body.szCID = szCID
            inValue.Body.szHOSNUM = szHOSNUM
            inValue.Body.szOCSGROUP = szOCSGROUP
            Return CType(Me,miteNo.ServiceReference_Biz.ELabLibServiceSoap).TestHMapSendAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Contract member for TestSLabLibMapServerCreate under its plain name.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function TestSLabLibMapServerCreate(ByVal request As miteNo.ServiceReference_Biz.TestSLabLibMapServerCreateRequest) As miteNo.ServiceReference_Biz.TestSLabLibMapServerCreateResponse Implements miteNo.ServiceReference_Biz.ELabLibServiceSoap.TestSLabLibMapServerCreate
            Return MyBase.Channel.TestSLabLibMapServerCreate(request)
        End Function
        
        ''' <summary>
        ''' Same three arguments and Integer result as TestHMapSend, but a different operation,
        ''' answered through TestSLabLibMapServerCreateResult.
        ''' </summary>
        Public Function TestSLabLibMapServerCreate(ByVal szCID As String, ByVal szHOSNUM As String, ByVal szOCSGROUP As String) As Integer
            Dim inValue As miteNo.ServiceReference_Biz.TestSLabLibMapServerCreateRequest = New miteNo.ServiceReference_Biz.TestSLabLibMapServerCreateRequest()
            inValue.Body = New miteNo.ServiceReference_Biz.TestSLabLibMapServerCreateRequestBody()
            inValue.Body.szCID = szCID
            inValue.Body.szHOSNUM = szHOSNUM
            inValue.Body.szOCSGROUP = szOCSGROUP
            Dim retVal As miteNo.ServiceReference_Biz.TestSLabLibMapServerCreateResponse = CType(Me,miteNo.ServiceReference_Biz.ELabLibServiceSoap).TestSLabLibMapServerCreate(inValue)
            Return retVal.Body.TestSLabLibMapServerCreateResult
        End Function
        
        ''' <summary>
        ''' Asynchronous contract member for TestSLabLibMapServerCreate. It forwards the request
        ''' message.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function TestSLabLibMapServerCreateAsync(ByVal request As miteNo.ServiceReference_Biz.TestSLabLibMapServerCreateRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference_Biz.TestSLabLibMapServerCreateResponse) Implements miteNo.ServiceReference_Biz.ELabLibServiceSoap.TestSLabLibMapServerCreateAsync
            Return MyBase.Channel.TestSLabLibMapServerCreateAsync(request)
        End Function
        
        ''' <summary>
        ''' Asynchronous helper for TestSLabLibMapServerCreate. It returns the Task of the whole
        ''' response.
        ''' </summary>
        Public Function TestSLabLibMapServerCreateAsync(ByVal szCID As String, ByVal szHOSNUM As String, ByVal szOCSGROUP As String) As System.Threading.Tasks.Task(Of miteNo.ServiceReference_Biz.TestSLabLibMapServerCreateResponse)
            Dim inValue As miteNo.ServiceReference_Biz.TestSLabLibMapServerCreateRequest = New miteNo.ServiceReference_Biz.TestSLabLibMapServerCreateRequest()
            inValue.Body = New miteNo.ServiceReference_Biz.TestSLabLibMapServerCreateRequestBody()
            inValue.Body.szCID = szCID
            inValue.Body.szHOSNUM = szHOSNUM
            inValue.Body.szOCSGROUP = szOCSGROUP
            Return CType(Me,miteNo.ServiceReference_Biz.ELabLibServiceSoap).TestSLabLibMapServerCreateAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Contract member for TestHResultServerReceiveParse. Its request carries no fields.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function TestHResultServerReceiveParse(ByVal request As miteNo.ServiceReference_Biz.TestHResultServerReceiveParseRequest) As miteNo.ServiceReference_Biz.TestHResultServerReceiveParseResponse Implements miteNo.ServiceReference_Biz.ELabLibServiceSoap.TestHResultServerReceiveParse
            Return MyBase.Channel.TestHResultServerReceiveParse(request)
        End Function
        
        ''' <summary>
        ''' Parameterless helper. It attaches an empty body, so every call sends the same request,
        ''' and returns TestHResultServerReceiveParseResult as a String.
        ''' </summary>
        Public Function TestHResultServerReceiveParse() As String
            Dim inValue As miteNo.ServiceReference_Biz.TestHResultServerReceiveParseRequest = New miteNo.ServiceReference_Biz.TestHResultServerReceiveParseRequest()
            inValue.Body = New miteNo.ServiceReference_Biz.TestHResultServerReceiveParseRequestBody()
            Dim retVal As miteNo.ServiceReference_Biz.TestHResultServerReceiveParseResponse = CType(Me,miteNo.ServiceReference_Biz.ELabLibServiceSoap).TestHResultServerReceiveParse(inValue)
            Return retVal.Body.TestHResultServerReceiveParseResult
        End Function
        
        ''' <summary>
        ''' Asynchronous contract member for TestHResultServerReceiveParse. It returns the channel's
        ''' Task as it is.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function TestHResultServerReceiveParseAsync(ByVal request As miteNo.ServiceReference_Biz.TestHResultServerReceiveParseRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference_Biz.TestHResultServerReceiveParseResponse) Implements miteNo.ServiceReference_Biz.ELabLibServiceSoap.TestHResultServerReceiveParseAsync
            Return MyBase.Channel.TestHResultServerReceiveParseAsync(request)
        End Function
        
        ''' <summary>
        ''' Asynchronous parameterless helper, the last operation in the client. It builds the empty
        ''' request and returns the Task of the full response for the caller to unwrap.
        ''' </summary>
        Public Function TestHResultServerReceiveParseAsync() As System.Threading.Tasks.Task(Of miteNo.ServiceReference_Biz.TestHResultServerReceiveParseResponse)
            Dim inValue As miteNo.ServiceReference_Biz.TestHResultServerReceiveParseRequest = New miteNo.ServiceReference_Biz.TestHResultServerReceiveParseRequest()
            inValue.Body = New miteNo.ServiceReference_Biz.TestHResultServerReceiveParseRequestBody()
            Return CType(Me,miteNo.ServiceReference_Biz.ELabLibServiceSoap).TestHResultServerReceiveParseAsync(inValue)
        End Function
    End Class
End Namespace
