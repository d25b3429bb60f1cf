Option Strict On
Option Explicit On


Namespace ServiceReference1
    
    ''' <summary>
    ''' Client for the laboratory SOAP service. Most operations appear four times: a
    ''' message-contract form that implements the ELabLibServiceSoap member and goes straight to the
    ''' channel, a plain-argument form that builds the request and calls back through the interface,
    ''' and the same two again returning a Task. The channel opens on the first call if Open was not
    ''' called first. After any call faults the channel, every later call on the same instance
    ''' throws, so a faulted instance has to be aborted and replaced. Close on a faulted instance
    ''' throws, and Abort does not. The debugger steps over every member here, so stopping inside
    ''' one needs a breakpoint set in it.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
    Public Class ELabLibServiceSoapClient
        Inherits System.ServiceModel.ClientBase(Of miteNo.ServiceReference1.ELabLibServiceSoap)
        Implements miteNo.ServiceReference1.ELabLibServiceSoap
        
        ''' <summary>
        ''' Uses the single endpoint in the application configuration whose contract is this
        ''' client's interface. It throws InvalidOperationException when the configuration has no
        ''' such endpoint or has more than one, and in that case one of the named-endpoint
        ''' constructors below is needed.
        ''' </summary>
        Public Sub New()
            ' Every instance built here owns its own channel, so client credentials and endpoint
            ' behaviours have to be set on that instance before its first call. That first call
            ' opens the channel factory, and an opened factory takes no further changes to them.
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' endpointConfigurationName must match the name attribute of an endpoint element in the
        ''' configuration. Both the binding and the address come from that entry.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String)
            ' The named entry is looked up while this constructor runs, so a misspelt or missing
            ' name throws InvalidOperationException here, not at the first call. A Using block
            ' around any client built here ends in Dispose, which closes it. On a faulted instance
            ' that close throws and can replace the exception that faulted it.
            MyBase.New(endpointConfigurationName)
        End Sub
        
        ''' <summary>
        ''' remoteAddress replaces the configured address, and the binding and behaviours still come
        ''' from the named endpoint entry. The string has to be an absolute URI, or building the
        ''' endpoint address throws.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            ' The string becomes an EndpointAddress here, and its scheme has to suit the transport
            ' of the configured binding. A mismatch, such as an https address with a binding set
            ' up for plain http, surfaces as an ArgumentException when the channel is created.
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Same as the string form, but with a ready EndpointAddress, which can also carry an
        ''' identity and address headers.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            ' Address headers carried by the EndpointAddress belong to the endpoint, not to a
            ' call. They are added to every outgoing message of this instance, for every operation
            ' alike.
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Reads no configuration at all. The binding has to agree with the service on SOAP
        ''' version, encoding and security mode, or the first call fails instead of the constructor.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            ' With no configuration, every limit comes from the binding object alone. On the
            ' standard HTTP bindings the default MaxReceivedMessageSize is 65536 bytes, so a reply
            ' message larger than that fails the call with a communication error instead of being
            ' cut short. That matters for the large string results some operations here return.
            MyBase.New(binding, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Hidden from IntelliSense under default editor settings, so callers normally use the
        ''' plain-argument overload. Because the name carries a prefix, code that holds the
        ''' interface reaches this member as ELabLibServiceSoap.GetELabLibMaster, not by this name.
        ''' The request is handed to the channel as given, and nothing here checks it or its Body
        ''' for Nothing.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ServiceReference1_ELabLibServiceSoap_GetELabLibMaster(ByVal request As miteNo.ServiceReference1.GetELabLibMasterRequest) As miteNo.ServiceReference1.GetELabLibMasterResponse Implements miteNo.ServiceReference1.ELabLibServiceSoap.GetELabLibMaster
            ' The request goes to the channel untouched and the reply comes back whole. A SOAP
            ' fault, a transport failure such as a CommunicationException, or an expired send
            ' timeout as a TimeoutException is thrown from here before any Body could be read.
            Return MyBase.Channel.GetELabLibMaster(request)
        End Function
        
        ''' <summary>
        ''' Called from the UI thread, this blocks the form until the reply arrives or the binding's
        ''' send timeout expires. param is passed through unchanged, and Nothing is not turned into
        ''' an empty string here.
        ''' </summary>
        Public Function GetELabLibMaster(ByVal param As String) As String
            ' A new request object per call means two calls on the same instance, even from
            ' different threads, never share a message object. Nothing in this class caches or
            ' reuses one.
            Dim inValue As miteNo.ServiceReference1.GetELabLibMasterRequest = New miteNo.ServiceReference1.GetELabLibMasterRequest()
            ' The body has to exist before any field is set. Assigning param before this line
            ' would dereference a body that this method has not yet created.
            inValue.Body = New miteNo.ServiceReference1.GetELabLibMasterRequestBody()
            ' The body keeps the caller's string exactly, so an empty string and Nothing stay
            ' distinct when they reach the serializer.
            inValue.Body.param = param
            ' The cast to ELabLibServiceSoap is the only path from here to the channel. On this
            ' class the message-contract member is named
            ' ServiceReference1_ELabLibServiceSoap_GetELabLibMaster, so Me has no GetELabLibMaster
            ' that takes a request object. Without the cast, the call would not compile under
            ' Option Strict On.
            Dim retVal As miteNo.ServiceReference1.GetELabLibMasterResponse = CType(Me,miteNo.ServiceReference1.ELabLibServiceSoap).GetELabLibMaster(inValue)
            ' If the reply has no Body, this line throws NullReferenceException instead of
            ' returning Nothing. A Nothing result inside a present Body is returned as Nothing. A
            ' SOAP fault from the service does not reach this line, because it is thrown as a
            ' FaultException by the interface call above.
            Return retVal.Body.GetELabLibMasterResult
        End Function
        
        ''' <summary>
        ''' This is the Task form of the message-contract member, reached through the interface as
        ''' GetELabLibMasterAsync. It returns the channel's task unchanged without awaiting it, so a
        ''' fault or timeout appears only where the caller awaits the task or reads its Result.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ServiceReference1_ELabLibServiceSoap_GetELabLibMasterAsync(ByVal request As miteNo.ServiceReference1.GetELabLibMasterRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference1.GetELabLibMasterResponse) Implements miteNo.ServiceReference1.ELabLibServiceSoap.GetELabLibMasterAsync
            ' Reading MyBase.Channel creates the channel if this is its first use. This is a plain
            ' function and not an Async one, so a failure at that point is thrown to the caller
            ' directly instead of being stored in a task.
            Return MyBase.Channel.GetELabLibMasterAsync(request)
        End Function
        
        ''' <summary>
        ''' Unlike the synchronous form, this returns the whole response object, and the caller
        ''' reads Body.GetELabLibMasterResult after the task completes. Awaited from a form's event
        ''' handler, the code after the await resumes on the UI thread. There is no cancellation
        ''' parameter, and abandoning the task does not stop the request.
        ''' </summary>
        Public Function GetELabLibMasterAsync(ByVal param As String) As System.Threading.Tasks.Task(Of miteNo.ServiceReference1.GetELabLibMasterResponse)
            ' The request is built on the calling thread before any task exists, in the same steps
            ' as the synchronous form, so both forms send the same body for the same param.
            Dim inValue As miteNo.ServiceReference1.GetELabLibMasterRequest = New miteNo.ServiceReference1.GetELabLibMasterRequest()
            ' Without this step Body would still be Nothing, and the next line would throw
            ' NullReferenceException on the calling thread, outside any task.
            inValue.Body = New miteNo.ServiceReference1.GetELabLibMasterRequestBody()
            inValue.Body.param = param
            ' The request is complete before the task is created. Later changes to param by the
            ' caller do not reach it, because the string was already assigned to the body.
            Return CType(Me,miteNo.ServiceReference1.ELabLibServiceSoap).GetELabLibMasterAsync(inValue)
        End Function
        
        ''' <summary>
        ''' This is the interface member for the SMS parse operation. Its long name keeps it apart
        ''' from the string overload below. It returns the whole response, so a caller can check
        ''' Body for Nothing before reading GetELabSMSDataParseResult.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ServiceReference1_ELabLibServiceSoap_GetELabSMSDataParse(ByVal request As miteNo.ServiceReference1.GetELabSMSDataParseRequest) As miteNo.ServiceReference1.GetELabSMSDataParseResponse Implements miteNo.ServiceReference1.ELabLibServiceSoap.GetELabSMSDataParse
            ' Nothing is caught here, and whatever the channel throws passes straight out. This
            ' member and the string overload therefore fail with the same exception types.
            Return MyBase.Channel.GetELabSMSDataParse(request)
        End Function
        
        ''' <summary>
        ''' param is sent unchanged, and the result string is returned without being read.
        ''' </summary>
        Public Function GetELabSMSDataParse(ByVal param As String) As String
            ' This object is created fresh for each call, and the interface call below receives
            ' this very object. A breakpoint in the long-named member therefore shows the param
            ' set two lines down.
            Dim inValue As miteNo.ServiceReference1.GetELabSMSDataParseRequest = New miteNo.ServiceReference1.GetELabSMSDataParseRequest()
            inValue.Body = New miteNo.ServiceReference1.GetELabSMSDataParseRequestBody()
            inValue.Body.param = param
            ' The call goes through the interface to
            ' ServiceReference1_ELabLibServiceSoap_GetELabSMSDataParse, which forwards to the
            ' channel. Neither hop adds processing of its own.
            Dim retVal As miteNo.ServiceReference1.GetELabSMSDataParseResponse = CType(Me,miteNo.ServiceReference1.ELabLibServiceSoap).GetELabSMSDataParse(inValue)
            ' An empty string and Nothing from the service both come back as they arrive. A caller
            ' that treats them alike has to test with String.IsNullOrEmpty itself.
            Return retVal.Body.GetELabSMSDataParseResult
        End Function
        
        ''' <summary>
        ''' The task handed back is the channel's own, not wrapped in another task, so its status
        ''' and its exception are exactly those of the send.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ServiceReference1_ELabLibServiceSoap_GetELabSMSDataParseAsync(ByVal request As miteNo.ServiceReference1.GetELabSMSDataParseRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference1.GetELabSMSDataParseResponse) Implements miteNo.ServiceReference1.ELabLibServiceSoap.GetELabSMSDataParseAsync
            Return MyBase.Channel.GetELabSMSDataParseAsync(request)
        End Function
        
        ''' <summary>
        ''' This is the Task form of GetELabSMSDataParse and builds the same request. The caller
        ''' reads Body.GetELabSMSDataParseResult from the awaited response, so a missing Body throws
        ''' in the caller's code, not here.
        ''' </summary>
        Public Function GetELabSMSDataParseAsync(ByVal param As String) As System.Threading.Tasks.Task(Of miteNo.ServiceReference1.GetELabSMSDataParseResponse)
            Dim inValue As miteNo.ServiceReference1.GetELabSMSDataParseRequest = New miteNo.ServiceReference1.GetELabSMSDataParseRequest()
            inValue.Body = New miteNo.ServiceReference1.GetELabSMSDataParseRequestBody()
            inValue.Body.param = param
            ' No code in this method follows the send, so none of it runs when the reply arrives.
            ' Which thread resumes is decided only by the caller that awaits.
            Return CType(Me,miteNo.ServiceReference1.ELabLibServiceSoap).GetELabSMSDataParseAsync(inValue)
        End Function
        
        ''' <summary>
        ''' This member has a long name, like the one for GetELabLibMaster. Code typed as this class
        ''' calls it by that name, while code holding an ELabLibServiceSoap reference calls
        ''' GetELabLibMasterParse with a request object.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ServiceReference1_ELabLibServiceSoap_GetELabLibMasterParse(ByVal request As miteNo.ServiceReference1.GetELabLibMasterParseRequest) As miteNo.ServiceReference1.GetELabLibMasterParseResponse Implements miteNo.ServiceReference1.ELabLibServiceSoap.GetELabLibMasterParse
            ' This member and every other one go through the one channel held by the base class.
            ' No member here keeps a channel or any other state of its own.
            Return MyBase.Channel.GetELabLibMasterParse(request)
        End Function
        
        ''' <summary>
        ''' param is sent unchanged, and the result string is returned without being read.
        ''' </summary>
        Public Function GetELabLibMasterParse(ByVal param As String) As String
            ' Trace: for param = "X", the request ends up with Body.param = "X", and this method
            ' sets no other field.
            Dim inValue As miteNo.ServiceReference1.GetELabLibMasterParseRequest = New miteNo.ServiceReference1.GetELabLibMasterParseRequest()
            inValue.Body = New miteNo.ServiceReference1.GetELabLibMasterParseRequestBody()
            inValue.Body.param = param
            Dim retVal As miteNo.ServiceReference1.GetELabLibMasterParseResponse = CType(Me,miteNo.ServiceReference1.ELabLibServiceSoap).GetELabLibMasterParse(inValue)
            ' If the reply's Body is Nothing, the NullReferenceException comes from this line.
            ' Catching CommunicationException or TimeoutException around the call does not cover
            ' that case.
            Return retVal.Body.GetELabLibMasterParseResult
        End Function
        
        ''' <summary>
        ''' This is the Task member for the parse operation. A request built by hand needs its Body
        ''' set, as the string forms set it, because nothing on this path creates one.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ServiceReference1_ELabLibServiceSoap_GetELabLibMasterParseAsync(ByVal request As miteNo.ServiceReference1.GetELabLibMasterParseRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference1.GetELabLibMasterParseResponse) Implements miteNo.ServiceReference1.ELabLibServiceSoap.GetELabLibMasterParseAsync
            Return MyBase.Channel.GetELabLibMasterParseAsync(request)
        End Function
        
        ''' <summary>
        ''' This is the Task form of GetELabLibMasterParse. It returns the response object, and the
        ''' caller unwraps Body.GetELabLibMasterParseResult after awaiting.
        ''' </summary>
        Public Function GetELabLibMasterParseAsync(ByVal param As String) As System.Threading.Tasks.Task(Of miteNo.ServiceReference1.GetELabLibMasterParseResponse)
            Dim inValue As miteNo.ServiceReference1.GetELabLibMasterParseRequest = New miteNo.ServiceReference1.GetELabLibMasterParseRequest()
            inValue.Body = New miteNo.ServiceReference1.GetELabLibMasterParseRequestBody()
            inValue.Body.param = param
            ' If no caller awaits this task or reads it, an exception stored in it is never
            ' observed, and the failed call passes without notice.
            Return CType(Me,miteNo.ServiceReference1.ELabLibServiceSoap).GetELabLibMasterParseAsync(inValue)
        End Function
        
        ''' <summary>
        ''' This member keeps the operation's own name, unlike the prefixed ones, so it is reachable
        ''' directly as GetELabLibMasterKeyParse(request) as well as through the interface. Passing
        ''' a request object selects this overload, and passing two strings selects the one below.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function GetELabLibMasterKeyParse(ByVal request As miteNo.ServiceReference1.GetELabLibMasterKeyParseRequest) As miteNo.ServiceReference1.GetELabLibMasterKeyParseResponse Implements miteNo.ServiceReference1.ELabLibServiceSoap.GetELabLibMasterKeyParse
            ' The request reaches the service with whatever param and bzcode it holds, Nothing
            ' included, since nothing on this path fills them in.
            Return MyBase.Channel.GetELabLibMasterKeyParse(request)
        End Function
        
        ''' <summary>
        ''' param and bzcode are both strings and are positional, so swapping them compiles and
        ''' sends each one in the other's field.
        ''' </summary>
        Public Function GetELabLibMasterKeyParse(ByVal param As String, ByVal bzcode As String) As String
            ' Trace: GetELabLibMasterKeyParse("A", "B") builds a body with param = "A" and bzcode
            ' = "B". Calling it with ("B", "A") sends param = "B", and nothing anywhere raises an
            ' error.
            Dim inValue As miteNo.ServiceReference1.GetELabLibMasterKeyParseRequest = New miteNo.ServiceReference1.GetELabLibMasterKeyParseRequest()
            inValue.Body = New miteNo.ServiceReference1.GetELabLibMasterKeyParseRequestBody()
            inValue.Body.param = param
            ' The order of these two assignments does not change the message, because each one
            ' only stores into its own field of the body.
            inValue.Body.bzcode = bzcode
            ' Here the class member has the same name as this overload, and the two differ only by
            ' parameter type. The cast therefore reaches the same method that overload resolution
            ' on a request object would reach, and it keeps this path the same as for the renamed
            ' operations.
            Dim retVal As miteNo.ServiceReference1.GetELabLibMasterKeyParseResponse = CType(Me,miteNo.ServiceReference1.ELabLibServiceSoap).GetELabLibMasterKeyParse(inValue)
            ' Only GetELabLibMasterKeyParseResult is read from the reply, and the response object
            ' is not handed back, unlike with the request-taking overload above.
            Return retVal.Body.GetELabLibMasterKeyParseResult
        End Function
        
        ''' <summary>
        ''' This Task member has no prefix and shares its name with the two-string overload below.
        ''' Passing a request object picks this one and passing two strings picks the other, with no
        ''' cast needed.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function GetELabLibMasterKeyParseAsync(ByVal request As miteNo.ServiceReference1.GetELabLibMasterKeyParseRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference1.GetELabLibMasterKeyParseResponse) Implements miteNo.ServiceReference1.ELabLibServiceSoap.GetELabLibMasterKeyParseAsync
            Return MyBase.Channel.GetELabLibMasterKeyParseAsync(request)
        End Function
        
        ''' <summary>
        ''' Same argument order as the synchronous form, param then bzcode. The result string is in
        ''' the response Body.
        ''' </summary>
        Public Function GetELabLibMasterKeyParseAsync(ByVal param As String, ByVal bzcode As String) As System.Threading.Tasks.Task(Of miteNo.ServiceReference1.GetELabLibMasterKeyParseResponse)
            ' The body is built in the same steps as the synchronous form, so both forms send the
            ' same body for the same param and bzcode.
            Dim inValue As miteNo.ServiceReference1.GetELabLibMasterKeyParseRequest = New miteNo.ServiceReference1.GetELabLibMasterKeyParseRequest()
            inValue.Body = New miteNo.ServiceReference1.GetELabLibMasterKeyParseRequestBody()
            inValue.Body.param = param
            inValue.Body.bzcode = bzcode
            ' Through the interface this call resolves to the request-taking
            ' GetELabLibMasterKeyParseAsync above. Calling it directly on Me with inValue would
            ' reach the same member by overload resolution.
            Return CType(Me,miteNo.ServiceReference1.ELabLibServiceSoap).GetELabLibMasterKeyParseAsync(inValue)
        End Function
        
        ''' <summary>
        ''' This is the interface member for the priority key parse, callable by name with a request
        ''' object. A request built by hand that leaves cid, param or bzcode unset sends that field
        ''' as Nothing.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function GetELabLibMasterPriorityKeyParse(ByVal request As miteNo.ServiceReference1.GetELabLibMasterPriorityKeyParseRequest) As miteNo.ServiceReference1.GetELabLibMasterPriorityKeyParseResponse Implements miteNo.ServiceReference1.ELabLibServiceSoap.GetELabLibMasterPriorityKeyParse
            ' The calling thread is blocked for the whole round trip, and the binding's send
            ' timeout bounds how long that can last.
            Return MyBase.Channel.GetELabLibMasterPriorityKeyParse(request)
        End Function
        
        ''' <summary>
        ''' cid comes first here, whereas GetELabLibMasterKeyParse starts with param. All three are
        ''' strings, so a wrong order compiles and is sent as is.
        ''' </summary>
        Public Function GetELabLibMasterPriorityKeyParse(ByVal cid As String, ByVal param As String, ByVal bzcode As String) As String
            ' Trace: ("C1", "P1", "B1") gives cid = "C1", param = "P1" and bzcode = "B1". Passing
            ' ("P1", "B1", "C1"), the GetELabLibMasterKeyParse order with cid added at the end,
            ' would put "P1" in cid.
            Dim inValue As miteNo.ServiceReference1.GetELabLibMasterPriorityKeyParseRequest = New miteNo.ServiceReference1.GetELabLibMasterPriorityKeyParseRequest()
            inValue.Body = New miteNo.ServiceReference1.GetELabLibMasterPriorityKeyParseRequestBody()
            inValue.Body.cid = cid
            inValue.Body.param = param
            inValue.Body.bzcode = bzcode
            Dim retVal As miteNo.ServiceReference1.GetELabLibMasterPriorityKeyParseResponse = CType(Me,miteNo.ServiceReference1.ELabLibServiceSoap).GetELabLibMasterPriorityKeyParse(inValue)
            ' Only the result field of the reply's Body is read, and the response object is
            ' dropped after this line.
            Return retVal.Body.GetELabLibMasterPriorityKeyParseResult
        End Function
        
        ''' <summary>
        ''' This is the Task member for the same operation. Its name has no prefix, so it can be
        ''' called by name with a request object.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function GetELabLibMasterPriorityKeyParseAsync(ByVal request As miteNo.ServiceReference1.GetELabLibMasterPriorityKeyParseRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference1.GetELabLibMasterPriorityKeyParseResponse) Implements miteNo.ServiceReference1.ELabLibServiceSoap.GetELabLibMasterPriorityKeyParseAsync
            Return MyBase.Channel.GetELabLibMasterPriorityKeyParseAsync(request)
        End Function
        
        ''' <summary>
        ''' cid comes first, as in the synchronous form. The result string is in the response Body.
        ''' </summary>
        Public Function GetELabLibMasterPriorityKeyParseAsync(ByVal cid As String, ByVal param As String, ByVal bzcode As String) As System.Threading.Tasks.Task(Of miteNo.ServiceReference1.GetELabLibMasterPriorityKeyParseResponse)
            ' The three fields are filled as in the synchronous form. What matters is which value
            ' lands in which field, not the order of the assignments.
            Dim inValue As miteNo.ServiceReference1.GetELabLibMasterPriorityKeyParseRequest = New miteNo.ServiceReference1.GetELabLibMasterPriorityKeyParseRequest()
            inValue.Body = New miteNo.ServiceReference1.GetELabLibMasterPriorityKeyParseRequestBody()
            inValue.Body.cid = cid
            inValue.Body.param = param
            inValue.Body.bzcode = bzcode
            ' Exceptions raised while the reply is pending are stored in the returned task and
            ' rethrown where that task is awaited.
            Return CType(Me,miteNo.ServiceReference1.ELabLibServiceSoap).GetELabLibMasterPriorityKeyParseAsync(inValue)
        End Function
        
        ''' <summary>
        ''' This is the long-named interface member for GetELabLibSub. From this class it is
        ''' reachable only by that name or through an ELabLibServiceSoap reference.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ServiceReference1_ELabLibServiceSoap_GetELabLibSub(ByVal request As miteNo.ServiceReference1.GetELabLibSubRequest) As miteNo.ServiceReference1.GetELabLibSubResponse Implements miteNo.ServiceReference1.ELabLibServiceSoap.GetELabLibSub
            ' The calling thread waits here for the full round trip. On a form's UI thread,
            ' nothing repaints until this call returns.
            Return MyBase.Channel.GetELabLibSub(request)
        End Function
        
        ''' <summary>
        ''' param is sent unchanged, and the result string is returned without being read.
        ''' </summary>
        Public Function GetELabLibSub(ByVal param As String) As String
            ' A new request and body are made for each call, and this method never reads the body
            ' again after sending it.
            Dim inValue As miteNo.ServiceReference1.GetELabLibSubRequest = New miteNo.ServiceReference1.GetELabLibSubRequest()
            inValue.Body = New miteNo.ServiceReference1.GetELabLibSubRequestBody()
            inValue.Body.param = param
            ' The call goes through ServiceReference1_ELabLibServiceSoap_GetELabLibSub, the only
            ' member on this class that takes a request for this operation.
            Dim retVal As miteNo.ServiceReference1.GetELabLibSubResponse = CType(Me,miteNo.ServiceReference1.ELabLibServiceSoap).GetELabLibSub(inValue)
            ' This method and GetELabLibSubParse share no state on the client side, so calling one
            ' does not change what the other sends or returns.
            Return retVal.Body.GetELabLibSubResult
        End Function
        
        ''' <summary>
        ''' This is the Task form of the long-named member. The channel's task comes back as is, and
        ''' its Result is the response object, not the string.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ServiceReference1_ELabLibServiceSoap_GetELabLibSubAsync(ByVal request As miteNo.ServiceReference1.GetELabLibSubRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference1.GetELabLibSubResponse) Implements miteNo.ServiceReference1.ELabLibServiceSoap.GetELabLibSubAsync
            Return MyBase.Channel.GetELabLibSubAsync(request)
        End Function
        
        ''' <summary>
        ''' This is the Task form of GetELabLibSub. After awaiting, the string is in
        ''' Body.GetELabLibSubResult of the response.
        ''' </summary>
        Public Function GetELabLibSubAsync(ByVal param As String) As System.Threading.Tasks.Task(Of miteNo.ServiceReference1.GetELabLibSubResponse)
            Dim inValue As miteNo.ServiceReference1.GetELabLibSubRequest = New miteNo.ServiceReference1.GetELabLibSubRequest()
            inValue.Body = New miteNo.ServiceReference1.GetELabLibSubRequestBody()
            inValue.Body.param = param
            ' The task is not awaited here, so the method returns as soon as the channel hands
            ' back the task, before the reply arrives.
            Return CType(Me,miteNo.ServiceReference1.ELabLibServiceSoap).GetELabLibSubAsync(inValue)
        End Function
        
        ''' <summary>
        ''' This is the long-named interface member for GetELabLibSubParse. It forwards the request
        ''' unchanged and returns the reply unchanged.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ServiceReference1_ELabLibServiceSoap_GetELabLibSubParse(ByVal request As miteNo.ServiceReference1.GetELabLibSubParseRequest) As miteNo.ServiceReference1.GetELabLibSubParseResponse Implements miteNo.ServiceReference1.ELabLibServiceSoap.GetELabLibSubParse
            ' Each call makes one round trip with no retry, so a passing network failure reaches
            ' the caller on the first attempt.
            Return MyBase.Channel.GetELabLibSubParse(request)
        End Function
        
        ''' <summary>
        ''' param is sent unchanged, and the result string is returned without being read.
        ''' </summary>
        Public Function GetELabLibSubParse(ByVal param As String) As String
            ' Trace: param = "S" yields a request whose Body.param is "S", and this method sets no
            ' other field.
            Dim inValue As miteNo.ServiceReference1.GetELabLibSubParseRequest = New miteNo.ServiceReference1.GetELabLibSubParseRequest()
            inValue.Body = New miteNo.ServiceReference1.GetELabLibSubParseRequestBody()
            inValue.Body.param = param
            ' The call takes the same route as GetELabLibSub but uses the parse operation's own
            ' request and response types, which cannot be mixed with those of GetELabLibSub.
            Dim retVal As miteNo.ServiceReference1.GetELabLibSubParseResponse = CType(Me,miteNo.ServiceReference1.ELabLibServiceSoap).GetELabLibSubParse(inValue)
            ' If the reply has no Body, this line throws NullReferenceException instead of
            ' returning Nothing.
            Return retVal.Body.GetELabLibSubParseResult
        End Function
        
        ''' <summary>
        ''' This is the Task member for the sub-parse operation. The caller owns the request object
        ''' and can inspect it after the task completes, because this class keeps no reference to
        ''' it.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ServiceReference1_ELabLibServiceSoap_GetELabLibSubParseAsync(ByVal request As miteNo.ServiceReference1.GetELabLibSubParseRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference1.GetELabLibSubParseResponse) Implements miteNo.ServiceReference1.ELabLibServiceSoap.GetELabLibSubParseAsync
            Return MyBase.Channel.GetELabLibSubParseAsync(request)
        End Function
        
        ''' <summary>
        ''' This is the Task form of GetELabLibSubParse. The string is in
        ''' Body.GetELabLibSubParseResult once the task completes.
        ''' </summary>
        Public Function GetELabLibSubParseAsync(ByVal param As String) As System.Threading.Tasks.Task(Of miteNo.ServiceReference1.GetELabLibSubParseResponse)
            Dim inValue As miteNo.ServiceReference1.GetELabLibSubParseRequest = New miteNo.ServiceReference1.GetELabLibSubParseRequest()
            inValue.Body = New miteNo.ServiceReference1.GetELabLibSubParseRequestBody()
            inValue.Body.param = param
            Return CType(Me,miteNo.ServiceReference1.ELabLibServiceSoap).GetELabLibSubParseAsync(inValue)
        End Function
        
        ''' <summary>
        ''' This interface member has no prefix, so it overloads the two-string form by parameter
        ''' type. The param and bzcode of the request go out exactly as they are set.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function GetELabLibSubKeyParse(ByVal request As miteNo.ServiceReference1.GetELabLibSubKeyParseRequest) As miteNo.ServiceReference1.GetELabLibSubKeyParseResponse Implements miteNo.ServiceReference1.ELabLibServiceSoap.GetELabLibSubKeyParse
            ' The reply object comes back whole, and nothing here checks its Body.
            Return MyBase.Channel.GetELabLibSubKeyParse(request)
        End Function
        
        ''' <summary>
        ''' Same argument order as GetELabLibMasterKeyParse, param then bzcode. Both are positional
        ''' strings.
        ''' </summary>
        Public Function GetELabLibSubKeyParse(ByVal param As String, ByVal bzcode As String) As String
            ' Trace: ("P", "B") sets param = "P" and bzcode = "B". That is the same field mapping
            ' as in GetELabLibMasterKeyParse, but the request goes to a different operation.
            Dim inValue As miteNo.ServiceReference1.GetELabLibSubKeyParseRequest = New miteNo.ServiceReference1.GetELabLibSubKeyParseRequest()
            inValue.Body = New miteNo.ServiceReference1.GetELabLibSubKeyParseRequestBody()
            inValue.Body.param = param
            ' This method sets only these two fields on the body.
            inValue.Body.bzcode = bzcode
            ' The interface call reaches the request-taking GetELabLibSubKeyParse above, which
            ' shares this method's name.
            Dim retVal As miteNo.ServiceReference1.GetELabLibSubKeyParseResponse = CType(Me,miteNo.ServiceReference1.ELabLibServiceSoap).GetELabLibSubKeyParse(inValue)
            ' A NullReferenceException on this line means a reply arrived without a Body, so the
            ' send itself already finished without a transport error.
            Return retVal.Body.GetELabLibSubKeyParseResult
        End Function
        
        ''' <summary>
        ''' This is the Task member reachable by name. Passing a request object selects it over the
        ''' two-string overload.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function GetELabLibSubKeyParseAsync(ByVal request As miteNo.ServiceReference1.GetELabLibSubKeyParseRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference1.GetELabLibSubKeyParseResponse) Implements miteNo.ServiceReference1.ELabLibServiceSoap.GetELabLibSubKeyParseAsync
            Return MyBase.Channel.GetELabLibSubKeyParseAsync(request)
        End Function
        
        ''' <summary>
        ''' This is the Task form of GetELabLibSubKeyParse, with the same argument order. The string
        ''' is in Body.GetELabLibSubKeyParseResult after awaiting.
        ''' </summary>
        Public Function GetELabLibSubKeyParseAsync(ByVal param As String, ByVal bzcode As String) As System.Threading.Tasks.Task(Of miteNo.ServiceReference1.GetELabLibSubKeyParseResponse)
            Dim inValue As miteNo.ServiceReference1.GetELabLibSubKeyParseRequest = New miteNo.ServiceReference1.GetELabLibSubKeyParseRequest()
            inValue.Body = New miteNo.ServiceReference1.GetELabLibSubKeyParseRequestBody()
            inValue.Body.param = param
            inValue.Body.bzcode = bzcode
            ' The task comes from the channel, and nothing here attaches a continuation to it, so
            ' the first code to see the reply is the caller's.
            Return CType(Me,miteNo.ServiceReference1.ELabLibServiceSoap).GetELabLibSubKeyParseAsync(inValue)
        End Function
        
        ''' <summary>
        ''' This is the interface member for GetELabSpcLib, callable by name with a request object.
        ''' The string form attaches an empty Body, and a request built by hand can do the same to
        ''' send an identical message.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function GetELabSpcLib(ByVal request As miteNo.ServiceReference1.GetELabSpcLibRequest) As miteNo.ServiceReference1.GetELabSpcLibResponse Implements miteNo.ServiceReference1.ELabLibServiceSoap.GetELabSpcLib
            ' This call is synchronous, and the response object comes back with its Body unread.
            Return MyBase.Channel.GetELabSpcLib(request)
        End Function
        
        ''' <summary>
        ''' Takes no arguments, but the request still gets a body object, as in the other forms.
        ''' </summary>
        Public Function GetELabSpcLib() As String
            ' No arguments go in, so every call sends the same request content, and any difference
            ' in the result comes from the service alone.
            Dim inValue As miteNo.ServiceReference1.GetELabSpcLibRequest = New miteNo.ServiceReference1.GetELabSpcLibRequest()
            ' The empty body is attached just as in the forms that carry arguments, so a request
            ' built here matches one built by hand with an empty body.
            inValue.Body = New miteNo.ServiceReference1.GetELabSpcLibRequestBody()
            ' The interface call reaches the request-taking GetELabSpcLib above, which shares this
            ' method's name.
            Dim retVal As miteNo.ServiceReference1.GetELabSpcLibResponse = CType(Me,miteNo.ServiceReference1.ELabLibServiceSoap).GetELabSpcLib(inValue)
            ' The string is returned exactly as received, and a reply without a Body throws
            ' NullReferenceException here.
            Return retVal.Body.GetELabSpcLibResult
        End Function
        
        ''' <summary>
        ''' This is the Task member, callable by name with a request object. The task's Result is
        ''' the response, not the string.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function GetELabSpcLibAsync(ByVal request As miteNo.ServiceReference1.GetELabSpcLibRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference1.GetELabSpcLibResponse) Implements miteNo.ServiceReference1.ELabLibServiceSoap.GetELabSpcLibAsync
            Return MyBase.Channel.GetELabSpcLibAsync(request)
        End Function
        
        ''' <summary>
        ''' The task yields the whole response, and the string is in Body.GetELabSpcLibResult.
        ''' </summary>
        Public Function GetELabSpcLibAsync() As System.Threading.Tasks.Task(Of miteNo.ServiceReference1.GetELabSpcLibResponse)
            ' This method takes no arguments, so it builds a request with the same content on
            ' every call.
            Dim inValue As miteNo.ServiceReference1.GetELabSpcLibRequest = New miteNo.ServiceReference1.GetELabSpcLibRequest()
            inValue.Body = New miteNo.ServiceReference1.GetELabSpcLibRequestBody()
            ' The channel's task is returned as is. The caller awaits it and reads
            ' Body.GetELabSpcLibResult.
            Return CType(Me,miteNo.ServiceReference1.ELabLibServiceSoap).GetELabSpcLibAsync(inValue)
        End Function
        
        ''' <summary>
        ''' This is the interface member for GetELabSpcLibParse, callable by name. It forwards the
        ''' request and returns the whole response.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function GetELabSpcLibParse(ByVal request As miteNo.ServiceReference1.GetELabSpcLibParseRequest) As miteNo.ServiceReference1.GetELabSpcLibParseResponse Implements miteNo.ServiceReference1.ELabLibServiceSoap.GetELabSpcLibParse
            ' Any exception from the channel passes straight to the caller, because this member
            ' adds no handling.
            Return MyBase.Channel.GetELabSpcLibParse(request)
        End Function
        
        ''' <summary>
        ''' Takes no arguments, and the empty body is still attached. The result string is returned
        ''' as is.
        ''' </summary>
        Public Function GetELabSpcLibParse() As String
            ' The request carries no values, so repeated calls differ only in what the service
            ' returns.
            Dim inValue As miteNo.ServiceReference1.GetELabSpcLibParseRequest = New miteNo.ServiceReference1.GetELabSpcLibParseRequest()
            inValue.Body = New miteNo.ServiceReference1.GetELabSpcLibParseRequestBody()
            ' The interface call reaches the request-taking GetELabSpcLibParse above, which shares
            ' this method's name.
            Dim retVal As miteNo.ServiceReference1.GetELabSpcLibParseResponse = CType(Me,miteNo.ServiceReference1.ELabLibServiceSoap).GetELabSpcLibParse(inValue)
            ' Only GetELabSpcLibParseResult is read from the reply, and a missing Body throws
            ' here.
            Return retVal.Body.GetELabSpcLibParseResult
        End Function
        
        ''' <summary>
        ''' This is the Task member for the same operation, reachable by name with a request object.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function GetELabSpcLibParseAsync(ByVal request As miteNo.ServiceReference1.GetELabSpcLibParseRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference1.GetELabSpcLibParseResponse) Implements miteNo.ServiceReference1.ELabLibServiceSoap.GetELabSpcLibParseAsync
            Return MyBase.Channel.GetELabSpcLibParseAsync(request)
        End Function
        
        ''' <summary>
        ''' This is the Task form of GetELabSpcLibParse. The string is in
        ''' Body.GetELabSpcLibParseResult after awaiting.
        ''' </summary>
        Public Function GetELabSpcLibParseAsync() As System.Threading.Tasks.Task(Of miteNo.ServiceReference1.GetELabSpcLibParseResponse)
            Dim inValue As miteNo.ServiceReference1.GetELabSpcLibParseRequest = New miteNo.ServiceReference1.GetELabSpcLibParseRequest()
            inValue.Body = New miteNo.ServiceReference1.GetELabSpcLibParseRequestBody()
            ' The task is returned without awaiting, so this method finishes before the reply
            ' arrives.
            Return CType(Me,miteNo.ServiceReference1.ELabLibServiceSoap).GetELabSpcLibParseAsync(inValue)
        End Function
        
        ''' <summary>
        ''' This is the long-named interface member for GetFtp. The string overload reaches it only
        ''' through the interface cast.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ServiceReference1_ELabLibServiceSoap_GetFtp(ByVal request As miteNo.ServiceReference1.GetFtpRequest) As miteNo.ServiceReference1.GetFtpResponse Implements miteNo.ServiceReference1.ELabLibServiceSoap.GetFtp
            ' Each call makes one round trip with no retry, so the caller sees the first failure
            ' as it happened.
            Return MyBase.Channel.GetFtp(request)
        End Function
        
        ''' <summary>
        ''' param is sent unchanged, and the result string is returned without being read.
        ''' </summary>
        Public Function GetFtp(ByVal param As String) As String
            ' A new request is made for each call, so concurrent GetFtp calls on one instance
            ' never see each other's param.
            Dim inValue As miteNo.ServiceReference1.GetFtpRequest = New miteNo.ServiceReference1.GetFtpRequest()
            inValue.Body = New miteNo.ServiceReference1.GetFtpRequestBody()
            ' Strings cannot change, so anything the caller later does with its own variable has
            ' no effect on what is sent.
            inValue.Body.param = param
            ' The call goes through ServiceReference1_ELabLibServiceSoap_GetFtp, which hands the
            ' request to the channel.
            Dim retVal As miteNo.ServiceReference1.GetFtpResponse = CType(Me,miteNo.ServiceReference1.ELabLibServiceSoap).GetFtp(inValue)
            ' GetFtpResult is returned as sent, and a reply without a Body throws here.
            Return retVal.Body.GetFtpResult
        End Function
        
        ''' <summary>
        ''' This is the Task form of the long-named member. The caller gets the response object and
        ''' reads its Body.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ServiceReference1_ELabLibServiceSoap_GetFtpAsync(ByVal request As miteNo.ServiceReference1.GetFtpRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference1.GetFtpResponse) Implements miteNo.ServiceReference1.ELabLibServiceSoap.GetFtpAsync
            Return MyBase.Channel.GetFtpAsync(request)
        End Function
        
        ''' <summary>
        ''' This is the Task form of GetFtp. The string is in Body.GetFtpResult once the task
        ''' completes.
        ''' </summary>
        Public Function GetFtpAsync(ByVal param As String) As System.Threading.Tasks.Task(Of miteNo.ServiceReference1.GetFtpResponse)
            Dim inValue As miteNo.ServiceReference1.GetFtpRequest = New miteNo.ServiceReference1.GetFtpRequest()
            inValue.Body = New miteNo.ServiceReference1.GetFtpRequestBody()
            inValue.Body.param = param
            ' A failure while creating the channel is thrown from this call directly, because the
            ' method is not Async and no task exists yet at that point.
            Return CType(Me,miteNo.ServiceReference1.ELabLibServiceSoap).GetFtpAsync(inValue)
        End Function
        
        ''' <summary>
        ''' This is the long-named interface member for GetFtpParse, separate from GetFtp, with its
        ''' own request and response types.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ServiceReference1_ELabLibServiceSoap_GetFtpParse(ByVal request As miteNo.ServiceReference1.GetFtpParseRequest) As miteNo.ServiceReference1.GetFtpParseResponse Implements miteNo.ServiceReference1.ELabLibServiceSoap.GetFtpParse
            ' The request is forwarded unchanged, and the response comes back whole.
            Return MyBase.Channel.GetFtpParse(request)
        End Function
        
        ''' <summary>
        ''' param is sent unchanged, and the result string is returned without being read.
        ''' </summary>
        Public Function GetFtpParse(ByVal param As String) As String
            ' Trace: param = "F" gives Body.param = "F". GetFtp called with the same "F" also
            ' fills a field named param, but in its own request type and for another operation.
            Dim inValue As miteNo.ServiceReference1.GetFtpParseRequest = New miteNo.ServiceReference1.GetFtpParseRequest()
            inValue.Body = New miteNo.ServiceReference1.GetFtpParseRequestBody()
            inValue.Body.param = param
            ' The interface call reaches ServiceReference1_ELabLibServiceSoap_GetFtpParse.
            Dim retVal As miteNo.ServiceReference1.GetFtpParseResponse = CType(Me,miteNo.ServiceReference1.ELabLibServiceSoap).GetFtpParse(inValue)
            ' Only GetFtpParseResult is read, and a reply without a Body throws here.
            Return retVal.Body.GetFtpParseResult
        End Function
        
        ''' <summary>
        ''' This is the Task member for the long-named operation. Its task is the channel's own, not
        ''' wrapped in another.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ServiceReference1_ELabLibServiceSoap_GetFtpParseAsync(ByVal request As miteNo.ServiceReference1.GetFtpParseRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference1.GetFtpParseResponse) Implements miteNo.ServiceReference1.ELabLibServiceSoap.GetFtpParseAsync
            Return MyBase.Channel.GetFtpParseAsync(request)
        End Function
        
        ''' <summary>
        ''' This is the Task form of GetFtpParse. The string is in Body.GetFtpParseResult after
        ''' awaiting.
        ''' </summary>
        Public Function GetFtpParseAsync(ByVal param As String) As System.Threading.Tasks.Task(Of miteNo.ServiceReference1.GetFtpParseResponse)
            Dim inValue As miteNo.ServiceReference1.GetFtpParseRequest = New miteNo.ServiceReference1.GetFtpParseRequest()
            inValue.Body = New miteNo.ServiceReference1.GetFtpParseRequestBody()
            inValue.Body.param = param
            Return CType(Me,miteNo.ServiceReference1.ELabLibServiceSoap).GetFtpParseAsync(inValue)
        End Function
        
        ''' <summary>
        ''' This is the interface member for GetAuth, callable by name with a request object. id and
        ''' password go out exactly as the request holds them.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function GetAuth(ByVal request As miteNo.ServiceReference1.GetAuthRequest) As miteNo.ServiceReference1.GetAuthResponse Implements miteNo.ServiceReference1.ELabLibServiceSoap.GetAuth
            ' The send is synchronous, so the whole round trip happens on the calling thread.
            Return MyBase.Channel.GetAuth(request)
        End Function
        
        ''' <summary>
        ''' id and password go into the request body exactly as passed. How they are protected on
        ''' the wire depends only on the binding chosen through the configuration or the
        ''' constructor. The returned string is handed back unread.
        ''' </summary>
        Public Function GetAuth(ByVal id As String, ByVal password As String) As String
            ' A new request is made for each call, so the credentials of one call are never
            ' carried into another call on the same instance.
            Dim inValue As miteNo.ServiceReference1.GetAuthRequest = New miteNo.ServiceReference1.GetAuthRequest()
            inValue.Body = New miteNo.ServiceReference1.GetAuthRequestBody()
            ' id is placed as given, with no trimming or change of case, so " user" and "user" are
            ' sent as different values.
            inValue.Body.id = id
            ' The password is set on the body object only, and this method writes it to no other
            ' place.
            inValue.Body.password = password
            ' The interface call reaches the request-taking GetAuth above, which shares this
            ' method's name.
            Dim retVal As miteNo.ServiceReference1.GetAuthResponse = CType(Me,miteNo.ServiceReference1.ELabLibServiceSoap).GetAuth(inValue)
            ' A login that the service refuses through its return value, and not with a SOAP
            ' fault, comes back as an ordinary string. The caller has to inspect that string to
            ' know the outcome.
            Return retVal.Body.GetAuthResult
        End Function
        
        ''' <summary>
        ''' This is the Task member for GetAuth, callable by name with a request object.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function GetAuthAsync(ByVal request As miteNo.ServiceReference1.GetAuthRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference1.GetAuthResponse) Implements miteNo.ServiceReference1.ELabLibServiceSoap.GetAuthAsync
            Return MyBase.Channel.GetAuthAsync(request)
        End Function
        
        ''' <summary>
        ''' The credentials are placed in the body before the task starts. The task yields the
        ''' response, and the string is in its Body.
        ''' </summary>
        Public Function GetAuthAsync(ByVal id As String, ByVal password As String) As System.Threading.Tasks.Task(Of miteNo.ServiceReference1.GetAuthResponse)
            ' A new request is made for each call, as in the synchronous form.
            Dim inValue As miteNo.ServiceReference1.GetAuthRequest = New miteNo.ServiceReference1.GetAuthRequest()
            inValue.Body = New miteNo.ServiceReference1.GetAuthRequestBody()
            inValue.Body.id = id
            inValue.Body.password = password
            ' Nothing here looks at Body.GetAuthResult, so the caller has to check it after
            ' awaiting to learn whether the login succeeded.
            Return CType(Me,miteNo.ServiceReference1.ELabLibServiceSoap).GetAuthAsync(inValue)
        End Function
        
        ''' <summary>
        ''' This is the interface member for GetLastONO, callable by name with a request object that
        ''' carries cid, hosnum, cno and wno.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function GetLastONO(ByVal request As miteNo.ServiceReference1.GetLastONORequest) As miteNo.ServiceReference1.GetLastONOResponse Implements miteNo.ServiceReference1.ELabLibServiceSoap.GetLastONO
            ' The request is forwarded unchanged, and the response comes back with its Body
            ' unread.
            Return MyBase.Channel.GetLastONO(request)
        End Function
        
        ''' <summary>
        ''' Four positional strings in the order cid, hosnum, cno, wno. HRequestCancel takes the
        ''' same four first, followed by oNo. The result string is returned as the service sent it.
        ''' </summary>
        Public Function GetLastONO(ByVal cid As String, ByVal hosnum As String, ByVal cno As String, ByVal wno As String) As String
            ' Trace: ("C", "H", "N", "W") sets cid = "C", hosnum = "H", cno = "N" and wno = "W".
            ' Passing hosnum first would put it in cid instead.
            Dim inValue As miteNo.ServiceReference1.GetLastONORequest = New miteNo.ServiceReference1.GetLastONORequest()
            inValue.Body = New miteNo.ServiceReference1.GetLastONORequestBody()
            inValue.Body.cid = cid
            inValue.Body.hosnum = hosnum
            inValue.Body.cno = cno
            ' All four fields are set before the send, and nothing checks that any of them is
            ' non-empty.
            inValue.Body.wno = wno
            ' The interface call reaches the request-taking GetLastONO above, which shares this
            ' method's name.
            Dim retVal As miteNo.ServiceReference1.GetLastONOResponse = CType(Me,miteNo.ServiceReference1.ELabLibServiceSoap).GetLastONO(inValue)
            ' The result is returned as a string with no conversion, and a reply without a Body
            ' throws here.
            Return retVal.Body.GetLastONOResult
        End Function
        
        ''' <summary>
        ''' This is the Task member for GetLastONO, callable by name with a request object.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function GetLastONOAsync(ByVal request As miteNo.ServiceReference1.GetLastONORequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference1.GetLastONOResponse) Implements miteNo.ServiceReference1.ELabLibServiceSoap.GetLastONOAsync
            Return MyBase.Channel.GetLastONOAsync(request)
        End Function
        
        ''' <summary>
        ''' Same argument order as the synchronous form. The result string is in the response Body
        ''' once the task completes.
        ''' </summary>
        Public Function GetLastONOAsync(ByVal cid As String, ByVal hosnum As String, ByVal cno As String, ByVal wno As String) As System.Threading.Tasks.Task(Of miteNo.ServiceReference1.GetLastONOResponse)
            ' The body is built in the same steps as the synchronous form, so the same four values
            ' produce the same body.
            Dim inValue As miteNo.ServiceReference1.GetLastONORequest = New miteNo.ServiceReference1.GetLastONORequest()
            inValue.Body = New miteNo.ServiceReference1.GetLastONORequestBody()
            inValue.Body.cid = cid
            inValue.Body.hosnum = hosnum
            inValue.Body.cno = cno
            inValue.Body.wno = wno
            ' The channel's task is returned without awaiting.
            Return CType(Me,miteNo.ServiceReference1.ELabLibServiceSoap).GetLastONOAsync(inValue)
        End Function
        
        ''' <summary>
        ''' This is the long-named interface member for GetLastONOParse.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ServiceReference1_ELabLibServiceSoap_GetLastONOParse(ByVal request As miteNo.ServiceReference1.GetLastONOParseRequest) As miteNo.ServiceReference1.GetLastONOParseResponse Implements miteNo.ServiceReference1.ELabLibServiceSoap.GetLastONOParse
            Return MyBase.Channel.GetLastONOParse(request)
        End Function
        
        ''' <summary>
        ''' strData is sent unchanged as the only field.
        ''' </summary>
        Public Function GetLastONOParse(ByVal strData As String) As String
            ' A new request is made for each call, and strData is the only field this method sets.
            Dim inValue As miteNo.ServiceReference1.GetLastONOParseRequest = New miteNo.ServiceReference1.GetLastONOParseRequest()
            inValue.Body = New miteNo.ServiceReference1.GetLastONOParseRequestBody()
            ' strData is stored as given, so an empty string and Nothing stay distinct.
            inValue.Body.strData = strData
            ' The interface call reaches ServiceReference1_ELabLibServiceSoap_GetLastONOParse.
            Dim retVal As miteNo.ServiceReference1.GetLastONOParseResponse = CType(Me,miteNo.ServiceReference1.ELabLibServiceSoap).GetLastONOParse(inValue)
            ' Only GetLastONOParseResult is read, and a reply without a Body throws here.
            Return retVal.Body.GetLastONOParseResult
        End Function
        
        ''' <summary>
        ''' This is the Task form of the long-named member.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ServiceReference1_ELabLibServiceSoap_GetLastONOParseAsync(ByVal request As miteNo.ServiceReference1.GetLastONOParseRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference1.GetLastONOParseResponse) Implements miteNo.ServiceReference1.ELabLibServiceSoap.GetLastONOParseAsync
            Return MyBase.Channel.GetLastONOParseAsync(request)
        End Function
        
        ''' <summary>
        ''' This is the Task form of GetLastONOParse. The string is in Body.GetLastONOParseResult
        ''' after awaiting.
        ''' </summary>
        Public Function GetLastONOParseAsync(ByVal strData As String) As System.Threading.Tasks.Task(Of miteNo.ServiceReference1.GetLastONOParseResponse)
            Dim inValue As miteNo.ServiceReference1.GetLastONOParseRequest = New miteNo.ServiceReference1.GetLastONOParseRequest()
            inValue.Body = New miteNo.ServiceReference1.GetLastONOParseRequestBody()
            inValue.Body.strData = strData
            Return CType(Me,miteNo.ServiceReference1.ELabLibServiceSoap).GetLastONOParseAsync(inValue)
        End Function
        
        ''' <summary>
        ''' This is the interface member for GetLastLibDate, callable by name with a request object.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function GetLastLibDate(ByVal request As miteNo.ServiceReference1.GetLastLibDateRequest) As miteNo.ServiceReference1.GetLastLibDateResponse Implements miteNo.ServiceReference1.ELabLibServiceSoap.GetLastLibDate
            Return MyBase.Channel.GetLastLibDate(request)
        End Function
        
        ''' <summary>
        ''' Takes no arguments. The date comes back as a string and is not converted here, so its
        ''' format is whatever the service sends.
        ''' </summary>
        Public Function GetLastLibDate() As String
            ' There are no arguments, so every call sends the same request content.
            Dim inValue As miteNo.ServiceReference1.GetLastLibDateRequest = New miteNo.ServiceReference1.GetLastLibDateRequest()
            inValue.Body = New miteNo.ServiceReference1.GetLastLibDateRequestBody()
            ' The interface call reaches the request-taking GetLastLibDate above.
            Dim retVal As miteNo.ServiceReference1.GetLastLibDateResponse = CType(Me,miteNo.ServiceReference1.ELabLibServiceSoap).GetLastLibDate(inValue)
            ' A caller that parses this string has to choose the culture or format itself, because
            ' nothing in this class does.
            Return retVal.Body.GetLastLibDateResult
        End Function
        
        ''' <summary>
        ''' This is the Task member for GetLastLibDate.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function GetLastLibDateAsync(ByVal request As miteNo.ServiceReference1.GetLastLibDateRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference1.GetLastLibDateResponse) Implements miteNo.ServiceReference1.ELabLibServiceSoap.GetLastLibDateAsync
            Return MyBase.Channel.GetLastLibDateAsync(request)
        End Function
        
        ''' <summary>
        ''' This is the Task form of GetLastLibDate. The string is in Body.GetLastLibDateResult
        ''' after awaiting.
        ''' </summary>
        Public Function GetLastLibDateAsync() As System.Threading.Tasks.Task(Of miteNo.ServiceReference1.GetLastLibDateResponse)
            Dim inValue As miteNo.ServiceReference1.GetLastLibDateRequest = New miteNo.ServiceReference1.GetLastLibDateRequest()
            inValue.Body = New miteNo.ServiceReference1.GetLastLibDateRequestBody()
            Return CType(Me,miteNo.ServiceReference1.ELabLibServiceSoap).GetLastLibDateAsync(inValue)
        End Function
        
        ''' <summary>
        ''' This is the long-named interface member for HRequestServerSend. It carries one XML
        ''' string and returns an Integer inside the response Body.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ServiceReference1_ELabLibServiceSoap_HRequestServerSend(ByVal request As miteNo.ServiceReference1.HRequestServerSendRequest) As miteNo.ServiceReference1.HRequestServerSendResponse Implements miteNo.ServiceReference1.ELabLibServiceSoap.HRequestServerSend
            ' Any exception from the send passes straight to the caller, and nothing here looks at
            ' the Integer.
            Return MyBase.Channel.HRequestServerSend(request)
        End Function
        
        ''' <summary>
        ''' The XML goes as the string content of one field, so the serializer escapes its markup
        ''' inside the SOAP body rather than embedding it. Nothing here checks that the string is
        ''' well formed. The Integer comes back as the service sent it, and this class gives no
        ''' meaning to any value.
        ''' </summary>
        Public Function HRequestServerSend(ByVal requestXml As String) As Integer
            ' A new request is made for each call, and requestXml is the only field set.
            Dim inValue As miteNo.ServiceReference1.HRequestServerSendRequest = New miteNo.ServiceReference1.HRequestServerSendRequest()
            inValue.Body = New miteNo.ServiceReference1.HRequestServerSendRequestBody()
            ' The whole document is held in memory as one string inside the body until the message
            ' is written.
            inValue.Body.requestXml = requestXml
            ' The interface call reaches ServiceReference1_ELabLibServiceSoap_HRequestServerSend.
            Dim retVal As miteNo.ServiceReference1.HRequestServerSendResponse = CType(Me,miteNo.ServiceReference1.ELabLibServiceSoap).HRequestServerSend(inValue)
            ' Integer is a value type, so this result has no Nothing case. A reply without a Body
            ' still throws here before any value is read.
            Return retVal.Body.HRequestServerSendResult
        End Function
        
        ''' <summary>
        ''' This is the Task form of the long-named member. Its Result is the response object, not
        ''' the Integer.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ServiceReference1_ELabLibServiceSoap_HRequestServerSendAsync(ByVal request As miteNo.ServiceReference1.HRequestServerSendRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference1.HRequestServerSendResponse) Implements miteNo.ServiceReference1.ELabLibServiceSoap.HRequestServerSendAsync
            Return MyBase.Channel.HRequestServerSendAsync(request)
        End Function
        
        ''' <summary>
        ''' The task yields the whole response, and the Integer is in Body.HRequestServerSendResult.
        ''' A fault or timeout faults the task and is rethrown where it is awaited.
        ''' </summary>
        Public Function HRequestServerSendAsync(ByVal requestXml As String) As System.Threading.Tasks.Task(Of miteNo.ServiceReference1.HRequestServerSendResponse)
            ' The body is built in the same steps as the synchronous form, so the same requestXml
            ' gives the same body.
            Dim inValue As miteNo.ServiceReference1.HRequestServerSendRequest = New miteNo.ServiceReference1.HRequestServerSendRequest()
            inValue.Body = New miteNo.ServiceReference1.HRequestServerSendRequestBody()
            inValue.Body.requestXml = requestXml
            ' The channel's task is returned without awaiting.
            Return CType(Me,miteNo.ServiceReference1.ELabLibServiceSoap).HRequestServerSendAsync(inValue)
        End Function
        
        ''' <summary>
        ''' This is the long-named interface member for HRequestServerSendParse.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ServiceReference1_ELabLibServiceSoap_HRequestServerSendParse(ByVal request As miteNo.ServiceReference1.HRequestServerSendParseRequest) As miteNo.ServiceReference1.HRequestServerSendParseResponse Implements miteNo.ServiceReference1.ELabLibServiceSoap.HRequestServerSendParse
            Return MyBase.Channel.HRequestServerSendParse(request)
        End Function
        
        ''' <summary>
        ''' requestStr is sent as a plain string field, and the result is a string, unlike
        ''' HRequestServerSend, which returns an Integer.
        ''' </summary>
        Public Function HRequestServerSendParse(ByVal requestStr As String) As String
            ' Trace: requestStr = "R" gives Body.requestStr = "R", and this method sets no other
            ' field.
            Dim inValue As miteNo.ServiceReference1.HRequestServerSendParseRequest = New miteNo.ServiceReference1.HRequestServerSendParseRequest()
            inValue.Body = New miteNo.ServiceReference1.HRequestServerSendParseRequestBody()
            ' The field here is named requestStr, not requestXml as in HRequestServerSend, so the
            ' two request types cannot be filled interchangeably.
            inValue.Body.requestStr = requestStr
            ' The interface call reaches
            ' ServiceReference1_ELabLibServiceSoap_HRequestServerSendParse.
            Dim retVal As miteNo.ServiceReference1.HRequestServerSendParseResponse = CType(Me,miteNo.ServiceReference1.ELabLibServiceSoap).HRequestServerSendParse(inValue)
            ' The string result is returned as received, and a reply without a Body throws here.
            Return retVal.Body.HRequestServerSendParseResult
        End Function
        
        ''' <summary>
        ''' This is the Task form of the long-named member.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ServiceReference1_ELabLibServiceSoap_HRequestServerSendParseAsync(ByVal request As miteNo.ServiceReference1.HRequestServerSendParseRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference1.HRequestServerSendParseResponse) Implements miteNo.ServiceReference1.ELabLibServiceSoap.HRequestServerSendParseAsync
            Return MyBase.Channel.HRequestServerSendParseAsync(request)
        End Function
        
        ''' <summary>
        ''' This is the Task form of HRequestServerSendParse. The string is in
        ''' Body.HRequestServerSendParseResult after awaiting.
        ''' </summary>
        Public Function HRequestServerSendParseAsync(ByVal requestStr As String) As System.Threading.Tasks.Task(Of miteNo.ServiceReference1.HRequestServerSendParseResponse)
            Dim inValue As miteNo.ServiceReference1.HRequestServerSendParseRequest = New miteNo.ServiceReference1.HRequestServerSendParseRequest()
            inValue.Body = New miteNo.ServiceReference1.HRequestServerSendParseRequestBody()
            inValue.Body.requestStr = requestStr
            Return CType(Me,miteNo.ServiceReference1.ELabLibServiceSoap).HRequestServerSendParseAsync(inValue)
        End Function
        
        ''' <summary>
        ''' This is the interface member for HRequestCancel, callable by name with a request object.
        ''' Its five fields go out as they are set.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function HRequestCancel(ByVal request As miteNo.ServiceReference1.HRequestCancelRequest) As miteNo.ServiceReference1.HRequestCancelResponse Implements miteNo.ServiceReference1.ELabLibServiceSoap.HRequestCancel
            ' The send is synchronous and is not retried.
            Return MyBase.Channel.HRequestCancel(request)
        End Function
        
        ''' <summary>
        ''' Five positional strings of the same type, so swapping two of them still compiles and
        ''' sends the wrong values. The first four follow the same order as GetLastONO, and oNo
        ''' comes last. The Integer result is returned unread.
        ''' </summary>
        Public Function HRequestCancel(ByVal cId As String, ByVal hosNum As String, ByVal cNo As String, ByVal wNo As String, ByVal oNo As String) As Integer
            ' A new request is made for each call.
            Dim inValue As miteNo.ServiceReference1.HRequestCancelRequest = New miteNo.ServiceReference1.HRequestCancelRequest()
            inValue.Body = New miteNo.ServiceReference1.HRequestCancelRequestBody()
            ' The fields here are named cId, hosNum, cNo and wNo, cased differently from cid,
            ' hosnum, cno and wno in GetLastONO. Code copied between the two has to use each
            ' request type's own names.
            inValue.Body.cId = cId
            inValue.Body.hosNum = hosNum
            inValue.Body.cNo = cNo
            inValue.Body.wNo = wNo
            ' Trace: ("C", "H", "N", "W", "O") sets cId = "C", hosNum = "H", cNo = "N", wNo = "W"
            ' and oNo = "O". GetLastONO with the same first four sends those values in its own
            ' fields.
            inValue.Body.oNo = oNo
            ' The interface call reaches the request-taking HRequestCancel above.
            Dim retVal As miteNo.ServiceReference1.HRequestCancelResponse = CType(Me,miteNo.ServiceReference1.ELabLibServiceSoap).HRequestCancel(inValue)
            ' The Integer has no Nothing case, but a reply without a Body throws here before it is
            ' read.
            Return retVal.Body.HRequestCancelResult
        End Function
        
        ''' <summary>
        ''' This is the Task member for HRequestCancel.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function HRequestCancelAsync(ByVal request As miteNo.ServiceReference1.HRequestCancelRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference1.HRequestCancelResponse) Implements miteNo.ServiceReference1.ELabLibServiceSoap.HRequestCancelAsync
            Return MyBase.Channel.HRequestCancelAsync(request)
        End Function
        
        ''' <summary>
        ''' Same five positional strings as the synchronous form. The task yields the response, and
        ''' the Integer is in its Body.
        ''' </summary>
        Public Function HRequestCancelAsync(ByVal cId As String, ByVal hosNum As String, ByVal cNo As String, ByVal wNo As String, ByVal oNo As String) As System.Threading.Tasks.Task(Of miteNo.ServiceReference1.HRequestCancelResponse)
            ' The body is built in the same steps as the synchronous form, so the same five values
            ' give the same body.
            Dim inValue As miteNo.ServiceReference1.HRequestCancelRequest = New miteNo.ServiceReference1.HRequestCancelRequest()
            inValue.Body = New miteNo.ServiceReference1.HRequestCancelRequestBody()
            inValue.Body.cId = cId
            inValue.Body.hosNum = hosNum
            inValue.Body.cNo = cNo
            inValue.Body.wNo = wNo
            inValue.Body.oNo = oNo
            ' The channel's task is returned without awaiting.
            Return CType(Me,miteNo.ServiceReference1.ELabLibServiceSoap).HRequestCancelAsync(inValue)
        End Function
        
        ''' <summary>
        ''' This is the long-named interface member for HRequestCancelParse.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ServiceReference1_ELabLibServiceSoap_HRequestCancelParse(ByVal request As miteNo.ServiceReference1.HRequestCancelParseRequest) As miteNo.ServiceReference1.HRequestCancelParseResponse Implements miteNo.ServiceReference1.ELabLibServiceSoap.HRequestCancelParse
            Return MyBase.Channel.HRequestCancelParse(request)
        End Function
        
        ''' <summary>
        ''' strData is sent unchanged as the only field, and the result string is returned as is.
        ''' </summary>
        Public Function HRequestCancelParse(ByVal strData As String) As String
            ' A new request is made for each call. strData is its only field, as in
            ' GetLastONOParse, but it goes to another operation.
            Dim inValue As miteNo.ServiceReference1.HRequestCancelParseRequest = New miteNo.ServiceReference1.HRequestCancelParseRequest()
            inValue.Body = New miteNo.ServiceReference1.HRequestCancelParseRequestBody()
            inValue.Body.strData = strData
            ' The interface call reaches ServiceReference1_ELabLibServiceSoap_HRequestCancelParse.
            Dim retVal As miteNo.ServiceReference1.HRequestCancelParseResponse = CType(Me,miteNo.ServiceReference1.ELabLibServiceSoap).HRequestCancelParse(inValue)
            ' A reply without a Body throws here instead of returning Nothing.
            Return retVal.Body.HRequestCancelParseResult
        End Function
        
        ''' <summary>
        ''' This is the Task form of the long-named member.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ServiceReference1_ELabLibServiceSoap_HRequestCancelParseAsync(ByVal request As miteNo.ServiceReference1.HRequestCancelParseRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference1.HRequestCancelParseResponse) Implements miteNo.ServiceReference1.ELabLibServiceSoap.HRequestCancelParseAsync
            Return MyBase.Channel.HRequestCancelParseAsync(request)
        End Function
        
        ''' <summary>
        ''' This is the Task form of HRequestCancelParse. The string is in
        ''' Body.HRequestCancelParseResult after awaiting.
        ''' </summary>
        Public Function HRequestCancelParseAsync(ByVal strData As String) As System.Threading.Tasks.Task(Of miteNo.ServiceReference1.HRequestCancelParseResponse)
            Dim inValue As miteNo.ServiceReference1.HRequestCancelParseRequest = New miteNo.ServiceReference1.HRequestCancelParseRequest()
            inValue.Body = New miteNo.ServiceReference1.HRequestCancelParseRequestBody()
            inValue.Body.strData = strData
            Return CType(Me,miteNo.ServiceReference1.ELabLibServiceSoap).HRequestCancelParseAsync(inValue)
        End Function
        
        ''' <summary>
        ''' This is the interface member for SRequestCancelServerReceive, callable by name with a
        ''' request object.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function SRequestCancelServerReceive(ByVal request As miteNo.ServiceReference1.SRequestCancelServerReceiveRequest) As miteNo.ServiceReference1.SRequestCancelServerReceiveResponse Implements miteNo.ServiceReference1.ELabLibServiceSoap.SRequestCancelServerReceive
            Return MyBase.Channel.SRequestCancelServerReceive(request)
        End Function
        
        ''' <summary>
        ''' date1 and date2 are sent as strings with no conversion or format check. Nothing here
        ''' checks that date1 is not after date2, so a reversed range reaches the service unchanged.
        ''' </summary>
        Public Function SRequestCancelServerReceive(ByVal sCid As String, ByVal date1 As String, ByVal date2 As String) As String
            ' A new request is made for each call.
            Dim inValue As miteNo.ServiceReference1.SRequestCancelServerReceiveRequest = New miteNo.ServiceReference1.SRequestCancelServerReceiveRequest()
            inValue.Body = New miteNo.ServiceReference1.SRequestCancelServerReceiveRequestBody()
            inValue.Body.sCid = sCid
            inValue.Body.date1 = date1
            ' Trace: ("S", "D1", "D2") sets sCid = "S", date1 = "D1" and date2 = "D2". The strings
            ' are not parsed, so a value that is not a date at all still goes out.
            inValue.Body.date2 = date2
            ' The interface call reaches the request-taking SRequestCancelServerReceive above.
            Dim retVal As miteNo.ServiceReference1.SRequestCancelServerReceiveResponse = CType(Me,miteNo.ServiceReference1.ELabLibServiceSoap).SRequestCancelServerReceive(inValue)
            ' The string is returned as received, and a reply without a Body throws here.
            Return retVal.Body.SRequestCancelServerReceiveResult
        End Function
        
        ''' <summary>
        ''' This is the Task member for SRequestCancelServerReceive.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function SRequestCancelServerReceiveAsync(ByVal request As miteNo.ServiceReference1.SRequestCancelServerReceiveRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference1.SRequestCancelServerReceiveResponse) Implements miteNo.ServiceReference1.ELabLibServiceSoap.SRequestCancelServerReceiveAsync
            Return MyBase.Channel.SRequestCancelServerReceiveAsync(request)
        End Function
        
        ''' <summary>
        ''' The dates are sent as strings, exactly as in the synchronous form, and the result is
        ''' read from the response Body.
        ''' </summary>
        Public Function SRequestCancelServerReceiveAsync(ByVal sCid As String, ByVal date1 As String, ByVal date2 As String) As System.Threading.Tasks.Task(Of miteNo.ServiceReference1.SRequestCancelServerReceiveResponse)
            ' The body is built in the same steps as the synchronous form.
            Dim inValue As miteNo.ServiceReference1.SRequestCancelServerReceiveRequest = New miteNo.ServiceReference1.SRequestCancelServerReceiveRequest()
            inValue.Body = New miteNo.ServiceReference1.SRequestCancelServerReceiveRequestBody()
            inValue.Body.sCid = sCid
            inValue.Body.date1 = date1
            inValue.Body.date2 = date2
            ' The channel's task is returned without awaiting.
            Return CType(Me,miteNo.ServiceReference1.ELabLibServiceSoap).SRequestCancelServerReceiveAsync(inValue)
        End Function
        
        ''' <summary>
        ''' This is the interface member for SRequestServerReceive, callable by name with a request
        ''' object.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function SRequestServerReceive(ByVal request As miteNo.ServiceReference1.SRequestServerReceiveRequest) As miteNo.ServiceReference1.SRequestServerReceiveResponse Implements miteNo.ServiceReference1.ELabLibServiceSoap.SRequestServerReceive
            Return MyBase.Channel.SRequestServerReceive(request)
        End Function
        
        ''' <summary>
        ''' Same range arguments as SRequestCancelServerReceive, with status added last. status is
        ''' passed through as a string without being checked against any set of values.
        ''' </summary>
        Public Function SRequestServerReceive(ByVal sCid As String, ByVal date1 As String, ByVal date2 As String, ByVal status As String) As String
            ' A new request is made for each call.
            Dim inValue As miteNo.ServiceReference1.SRequestServerReceiveRequest = New miteNo.ServiceReference1.SRequestServerReceiveRequest()
            inValue.Body = New miteNo.ServiceReference1.SRequestServerReceiveRequestBody()
            inValue.Body.sCid = sCid
            inValue.Body.date1 = date1
            inValue.Body.date2 = date2
            ' Trace: ("S", "D1", "D2", "T") sets sCid, date1, date2 and status to those four
            ' values, in that order.
            inValue.Body.status = status
            ' The interface call reaches the request-taking SRequestServerReceive above.
            Dim retVal As miteNo.ServiceReference1.SRequestServerReceiveResponse = CType(Me,miteNo.ServiceReference1.ELabLibServiceSoap).SRequestServerReceive(inValue)
            ' The string is returned as received, and a reply without a Body throws here.
            Return retVal.Body.SRequestServerReceiveResult
        End Function
        
        ''' <summary>
        ''' This is the Task member for SRequestServerReceive.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function SRequestServerReceiveAsync(ByVal request As miteNo.ServiceReference1.SRequestServerReceiveRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference1.SRequestServerReceiveResponse) Implements miteNo.ServiceReference1.ELabLibServiceSoap.SRequestServerReceiveAsync
            Return MyBase.Channel.SRequestServerReceiveAsync(request)
        End Function
        
        ''' <summary>
        ''' status is the fourth argument, as in the synchronous form. The result is read from the
        ''' response Body.
        ''' </summary>
        Public Function SRequestServerReceiveAsync(ByVal sCid As String, ByVal date1 As String, ByVal date2 As String, ByVal status As String) As System.Threading.Tasks.Task(Of miteNo.ServiceReference1.SRequestServerReceiveResponse)
            ' The body is built in the same steps as the synchronous form, so the same four values
            ' give the same body.
            Dim inValue As miteNo.ServiceReference1.SRequestServerReceiveRequest = New miteNo.ServiceReference1.SRequestServerReceiveRequest()
            inValue.Body = New miteNo.ServiceReference1.SRequestServerReceiveRequestBody()
            inValue.Body.sCid = sCid
            inValue.Body.date1 = date1
            inValue.Body.date2 = date2
            inValue.Body.status = status
            ' The channel's task is returned without awaiting.
            Return CType(Me,miteNo.ServiceReference1.ELabLibServiceSoap).SRequestServerReceiveAsync(inValue)
        End Function
        
        ''' <summary>
        ''' This is the interface member for SRequestServerReceiveHospital, callable by name with a
        ''' request object that carries sHosNum.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function SRequestServerReceiveHospital(ByVal request As miteNo.ServiceReference1.SRequestServerReceiveHospitalRequest) As miteNo.ServiceReference1.SRequestServerReceiveHospitalResponse Implements miteNo.ServiceReference1.ELabLibServiceSoap.SRequestServerReceiveHospital
            Return MyBase.Channel.SRequestServerReceiveHospital(request)
        End Function
        
        ''' <summary>
        ''' sHosNum comes second, between sCid and the dates. Callers moving from
        ''' SRequestServerReceive have to insert it there, not append it.
        ''' </summary>
        Public Function SRequestServerReceiveHospital(ByVal sCid As String, ByVal sHosNum As String, ByVal date1 As String, ByVal date2 As String, ByVal status As String) As String
            ' A new request is made for each call.
            Dim inValue As miteNo.ServiceReference1.SRequestServerReceiveHospitalRequest = New miteNo.ServiceReference1.SRequestServerReceiveHospitalRequest()
            inValue.Body = New miteNo.ServiceReference1.SRequestServerReceiveHospitalRequestBody()
            inValue.Body.sCid = sCid
            ' Trace: ("S", "H", "D1", "D2", "T") sets sCid = "S", sHosNum = "H", date1 = "D1",
            ' date2 = "D2" and status = "T".
            inValue.Body.sHosNum = sHosNum
            inValue.Body.date1 = date1
            inValue.Body.date2 = date2
            inValue.Body.status = status
            ' The interface call reaches the request-taking SRequestServerReceiveHospital above.
            Dim retVal As miteNo.ServiceReference1.SRequestServerReceiveHospitalResponse = CType(Me,miteNo.ServiceReference1.ELabLibServiceSoap).SRequestServerReceiveHospital(inValue)
            ' The string is returned as received, and a reply without a Body throws here.
            Return retVal.Body.SRequestServerReceiveHospitalResult
        End Function
        
        ''' <summary>
        ''' This is the Task member for SRequestServerReceiveHospital.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function SRequestServerReceiveHospitalAsync(ByVal request As miteNo.ServiceReference1.SRequestServerReceiveHospitalRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference1.SRequestServerReceiveHospitalResponse) Implements miteNo.ServiceReference1.ELabLibServiceSoap.SRequestServerReceiveHospitalAsync
            Return MyBase.Channel.SRequestServerReceiveHospitalAsync(request)
        End Function
        
        ''' <summary>
        ''' sHosNum is the second argument, as in the synchronous form. The result is read from the
        ''' response Body.
        ''' </summary>
        Public Function SRequestServerReceiveHospitalAsync(ByVal sCid As String, ByVal sHosNum As String, ByVal date1 As String, ByVal date2 As String, ByVal status As String) As System.Threading.Tasks.Task(Of miteNo.ServiceReference1.SRequestServerReceiveHospitalResponse)
            ' The body is built in the same steps as the synchronous form.
            Dim inValue As miteNo.ServiceReference1.SRequestServerReceiveHospitalRequest = New miteNo.ServiceReference1.SRequestServerReceiveHospitalRequest()
            inValue.Body = New miteNo.ServiceReference1.SRequestServerReceiveHospitalRequestBody()
            inValue.Body.sCid = sCid
            inValue.Body.sHosNum = sHosNum
            inValue.Body.date1 = date1
            inValue.Body.date2 = date2
            inValue.Body.status = status
            ' The channel's task is returned without awaiting.
            Return CType(Me,miteNo.ServiceReference1.ELabLibServiceSoap).SRequestServerReceiveHospitalAsync(inValue)
        End Function
        
        ''' <summary>
        ''' This is the interface member for HResultServerReceive, callable by name with a request
        ''' object.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function HResultServerReceive(ByVal request As miteNo.ServiceReference1.HResultServerReceiveRequest) As miteNo.ServiceReference1.HResultServerReceiveResponse Implements miteNo.ServiceReference1.ELabLibServiceSoap.HResultServerReceive
            Return MyBase.Channel.HResultServerReceive(request)
        End Function
        
        ''' <summary>
        ''' Keyed by hosNum instead of sCid. The dates and status are strings passed through
        ''' unconverted, in the order date1, date2, status.
        ''' </summary>
        Public Function HResultServerReceive(ByVal hosNum As String, ByVal date1 As String, ByVal date2 As String, ByVal status As String) As String
            ' A new request is made for each call.
            Dim inValue As miteNo.ServiceReference1.HResultServerReceiveRequest = New miteNo.ServiceReference1.HResultServerReceiveRequest()
            inValue.Body = New miteNo.ServiceReference1.HResultServerReceiveRequestBody()
            ' The field is named hosNum here and sHosNum in SRequestServerReceiveHospital, because
            ' each request type has its own field names.
            inValue.Body.hosNum = hosNum
            inValue.Body.date1 = date1
            inValue.Body.date2 = date2
            ' Trace: ("H", "D1", "D2", "T") sets hosNum = "H", date1 = "D1", date2 = "D2" and
            ' status = "T".
            inValue.Body.status = status
            ' The interface call reaches the request-taking HResultServerReceive above.
            Dim retVal As miteNo.ServiceReference1.HResultServerReceiveResponse = CType(Me,miteNo.ServiceReference1.ELabLibServiceSoap).HResultServerReceive(inValue)
            ' The string is returned as received, and a reply without a Body throws here.
            Return retVal.Body.HResultServerReceiveResult
        End Function
        
        ''' <summary>
        ''' This is the Task member for HResultServerReceive.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function HResultServerReceiveAsync(ByVal request As miteNo.ServiceReference1.HResultServerReceiveRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference1.HResultServerReceiveResponse) Implements miteNo.ServiceReference1.ELabLibServiceSoap.HResultServerReceiveAsync
            Return MyBase.Channel.HResultServerReceiveAsync(request)
        End Function
        
        ''' <summary>
        ''' Same argument order as the synchronous form. The task yields the response, and the
        ''' result is in its Body.
        ''' </summary>
        Public Function HResultServerReceiveAsync(ByVal hosNum As String, ByVal date1 As String, ByVal date2 As String, ByVal status As String) As System.Threading.Tasks.Task(Of miteNo.ServiceReference1.HResultServerReceiveResponse)
            ' The body is built in the same steps as the synchronous form.
            Dim inValue As miteNo.ServiceReference1.HResultServerReceiveRequest = New miteNo.ServiceReference1.HResultServerReceiveRequest()
            inValue.Body = New miteNo.ServiceReference1.HResultServerReceiveRequestBody()
            inValue.Body.hosNum = hosNum
            inValue.Body.date1 = date1
            inValue.Body.date2 = date2
            inValue.Body.status = status
            ' The channel's task is returned without awaiting.
            Return CType(Me,miteNo.ServiceReference1.ELabLibServiceSoap).HResultServerReceiveAsync(inValue)
        End Function
        
        ''' <summary>
        ''' This is the interface member for HResultServerReceiveParse, callable by name with a
        ''' request object.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function HResultServerReceiveParse(ByVal request As miteNo.ServiceReference1.HResultServerReceiveParseRequest) As miteNo.ServiceReference1.HResultServerReceiveParseResponse Implements miteNo.ServiceReference1.ELabLibServiceSoap.HResultServerReceiveParse
            Return MyBase.Channel.HResultServerReceiveParse(request)
        End Function
        
        ''' <summary>
        ''' Takes the same four arguments in the same order as HResultServerReceive but is a
        ''' separate operation with its own request type. Nothing is shared between the two calls.
        ''' </summary>
        Public Function HResultServerReceiveParse(ByVal hosNum As String, ByVal date1 As String, ByVal date2 As String, ByVal status As String) As String
            ' The request type differs from that of HResultServerReceive, so a request object
            ' built for one cannot be passed to the other.
            Dim inValue As miteNo.ServiceReference1.HResultServerReceiveParseRequest = New miteNo.ServiceReference1.HResultServerReceiveParseRequest()
            inValue.Body = New miteNo.ServiceReference1.HResultServerReceiveParseRequestBody()
            inValue.Body.hosNum = hosNum
            inValue.Body.date1 = date1
            inValue.Body.date2 = date2
            ' These are the same four assignments as in HResultServerReceive, made into this
            ' operation's own body type.
            inValue.Body.status = status
            ' The interface call reaches the request-taking HResultServerReceiveParse above.
            Dim retVal As miteNo.ServiceReference1.HResultServerReceiveParseResponse = CType(Me,miteNo.ServiceReference1.ELabLibServiceSoap).HResultServerReceiveParse(inValue)
            ' The string is returned as received, and a reply without a Body throws here.
            Return retVal.Body.HResultServerReceiveParseResult
        End Function
        
        ''' <summary>
        ''' This is the Task member for HResultServerReceiveParse.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function HResultServerReceiveParseAsync(ByVal request As miteNo.ServiceReference1.HResultServerReceiveParseRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference1.HResultServerReceiveParseResponse) Implements miteNo.ServiceReference1.ELabLibServiceSoap.HResultServerReceiveParseAsync
            Return MyBase.Channel.HResultServerReceiveParseAsync(request)
        End Function
        
        ''' <summary>
        ''' This is the Task form of HResultServerReceiveParse. The string is in
        ''' Body.HResultServerReceiveParseResult after awaiting.
        ''' </summary>
        Public Function HResultServerReceiveParseAsync(ByVal hosNum As String, ByVal date1 As String, ByVal date2 As String, ByVal status As String) As System.Threading.Tasks.Task(Of miteNo.ServiceReference1.HResultServerReceiveParseResponse)
            Dim inValue As miteNo.ServiceReference1.HResultServerReceiveParseRequest = New miteNo.ServiceReference1.HResultServerReceiveParseRequest()
            inValue.Body = New miteNo.ServiceReference1.HResultServerReceiveParseRequestBody()
            inValue.Body.hosNum = hosNum
            inValue.Body.date1 = date1
            inValue.Body.date2 = date2
            inValue.Body.status = status
            ' The channel's task is returned without awaiting.
            Return CType(Me,miteNo.ServiceReference1.ELabLibServiceSoap).HResultServerReceiveParseAsync(inValue)
        End Function
        
        ''' <summary>
        ''' This is the interface member for HResultServerReceivePatient, callable by name with a
        ''' request object.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function HResultServerReceivePatient(ByVal request As miteNo.ServiceReference1.HResultServerReceivePatientRequest) As miteNo.ServiceReference1.HResultServerReceivePatientResponse Implements miteNo.ServiceReference1.ELabLibServiceSoap.HResultServerReceivePatient
            Return MyBase.Channel.HResultServerReceivePatient(request)
        End Function
        
        ''' <summary>
        ''' Looks up by hosNum, Cno and Wno, with no date range. All three are positional strings.
        ''' </summary>
        Public Function HResultServerReceivePatient(ByVal hosNum As String, ByVal Cno As String, ByVal Wno As String) As String
            ' A new request is made for each call.
            Dim inValue As miteNo.ServiceReference1.HResultServerReceivePatientRequest = New miteNo.ServiceReference1.HResultServerReceivePatientRequest()
            inValue.Body = New miteNo.ServiceReference1.HResultServerReceivePatientRequestBody()
            inValue.Body.hosNum = hosNum
            ' The fields are named Cno and Wno here, cased unlike cno and wno in GetLastONO and
            ' cNo and wNo in HRequestCancel.
            inValue.Body.Cno = Cno
            ' Trace: ("H", "N", "W") sets hosNum = "H", Cno = "N" and Wno = "W".
            inValue.Body.Wno = Wno
            ' The interface call reaches the request-taking HResultServerReceivePatient above.
            Dim retVal As miteNo.ServiceReference1.HResultServerReceivePatientResponse = CType(Me,miteNo.ServiceReference1.ELabLibServiceSoap).HResultServerReceivePatient(inValue)
            ' The string is returned as received, and a reply without a Body throws here.
            Return retVal.Body.HResultServerReceivePatientResult
        End Function
        
        ''' <summary>
        ''' This is the Task member for HResultServerReceivePatient.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function HResultServerReceivePatientAsync(ByVal request As miteNo.ServiceReference1.HResultServerReceivePatientRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference1.HResultServerReceivePatientResponse) Implements miteNo.ServiceReference1.ELabLibServiceSoap.HResultServerReceivePatientAsync
            Return MyBase.Channel.HResultServerReceivePatientAsync(request)
        End Function
        
        ''' <summary>
        ''' This is the Task form of HResultServerReceivePatient. The string is in
        ''' Body.HResultServerReceivePatientResult after awaiting.
        ''' </summary>
        Public Function HResultServerReceivePatientAsync(ByVal hosNum As String, ByVal Cno As String, ByVal Wno As String) As System.Threading.Tasks.Task(Of miteNo.ServiceReference1.HResultServerReceivePatientResponse)
            Dim inValue As miteNo.ServiceReference1.HResultServerReceivePatientRequest = New miteNo.ServiceReference1.HResultServerReceivePatientRequest()
            inValue.Body = New miteNo.ServiceReference1.HResultServerReceivePatientRequestBody()
            inValue.Body.hosNum = hosNum
            inValue.Body.Cno = Cno
            inValue.Body.Wno = Wno
            ' The channel's task is returned without awaiting.
            Return CType(Me,miteNo.ServiceReference1.ELabLibServiceSoap).HResultServerReceivePatientAsync(inValue)
        End Function
        
        ''' <summary>
        ''' This is the interface member for HResultServerReceivePatientParse, callable by name with
        ''' a request object.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function HResultServerReceivePatientParse(ByVal request As miteNo.ServiceReference1.HResultServerReceivePatientParseRequest) As miteNo.ServiceReference1.HResultServerReceivePatientParseResponse Implements miteNo.ServiceReference1.ELabLibServiceSoap.HResultServerReceivePatientParse
            Return MyBase.Channel.HResultServerReceivePatientParse(request)
        End Function
        
        ''' <summary>
        ''' Same arguments and order as HResultServerReceivePatient, sent as a separate operation.
        ''' </summary>
        Public Function HResultServerReceivePatientParse(ByVal hosNum As String, ByVal Cno As String, ByVal Wno As String) As String
            ' A new request of this operation's own type is made for each call.
            Dim inValue As miteNo.ServiceReference1.HResultServerReceivePatientParseRequest = New miteNo.ServiceReference1.HResultServerReceivePatientParseRequest()
            inValue.Body = New miteNo.ServiceReference1.HResultServerReceivePatientParseRequestBody()
            inValue.Body.hosNum = hosNum
            inValue.Body.Cno = Cno
            ' The three fields set here are the same as in HResultServerReceivePatient, with the
            ' same casing.
            inValue.Body.Wno = Wno
            ' The interface call reaches the request-taking HResultServerReceivePatientParse
            ' above.
            Dim retVal As miteNo.ServiceReference1.HResultServerReceivePatientParseResponse = CType(Me,miteNo.ServiceReference1.ELabLibServiceSoap).HResultServerReceivePatientParse(inValue)
            ' The string is returned as received, and a reply without a Body throws here.
            Return retVal.Body.HResultServerReceivePatientParseResult
        End Function
        
        ''' <summary>
        ''' This is the Task member for HResultServerReceivePatientParse.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function HResultServerReceivePatientParseAsync(ByVal request As miteNo.ServiceReference1.HResultServerReceivePatientParseRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference1.HResultServerReceivePatientParseResponse) Implements miteNo.ServiceReference1.ELabLibServiceSoap.HResultServerReceivePatientParseAsync
            Return MyBase.Channel.HResultServerReceivePatientParseAsync(request)
        End Function
        
        ''' <summary>
        ''' This is the Task form of HResultServerReceivePatientParse. The string is in
        ''' Body.HResultServerReceivePatientParseResult after awaiting.
        ''' </summary>
        Public Function HResultServerReceivePatientParseAsync(ByVal hosNum As String, ByVal Cno As String, ByVal Wno As String) As System.Threading.Tasks.Task(Of miteNo.ServiceReference1.HResultServerReceivePatientParseResponse)
            Dim inValue As miteNo.ServiceReference1.HResultServerReceivePatientParseRequest = New miteNo.ServiceReference1.HResultServerReceivePatientParseRequest()
            inValue.Body = New miteNo.ServiceReference1.HResultServerReceivePatientParseRequestBody()
            inValue.Body.hosNum = hosNum
            inValue.Body.Cno = Cno
            inValue.Body.Wno = Wno
            ' The channel's task is returned without awaiting.
            Return CType(Me,miteNo.ServiceReference1.ELabLibServiceSoap).HResultServerReceivePatientParseAsync(inValue)
        End Function
        
        ''' <summary>
        ''' This is the long-named interface member for HResultServerUpdate. It carries one XML
        ''' string and returns an Integer inside the response Body.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ServiceReference1_ELabLibServiceSoap_HResultServerUpdate(ByVal request As miteNo.ServiceReference1.HResultServerUpdateRequest) As miteNo.ServiceReference1.HResultServerUpdateResponse Implements miteNo.ServiceReference1.ELabLibServiceSoap.HResultServerUpdate
            Return MyBase.Channel.HResultServerUpdate(request)
        End Function
        
        ''' <summary>
        ''' requestXml travels as escaped string content, like HRequestServerSend. The Integer
        ''' result is returned unread.
        ''' </summary>
        Public Function HResultServerUpdate(ByVal requestXml As String) As Integer
            ' A new request is made for each call.
            Dim inValue As miteNo.ServiceReference1.HResultServerUpdateRequest = New miteNo.ServiceReference1.HResultServerUpdateRequest()
            inValue.Body = New miteNo.ServiceReference1.HResultServerUpdateRequestBody()
            ' requestXml is stored as given, and no XML declaration is added or removed.
            inValue.Body.requestXml = requestXml
            ' The interface call reaches ServiceReference1_ELabLibServiceSoap_HResultServerUpdate.
            Dim retVal As miteNo.ServiceReference1.HResultServerUpdateResponse = CType(Me,miteNo.ServiceReference1.ELabLibServiceSoap).HResultServerUpdate(inValue)
            ' The Integer has no Nothing case, but a reply without a Body throws here.
            Return retVal.Body.HResultServerUpdateResult
        End Function
        
        ''' <summary>
        ''' This is the Task form of the long-named member.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ServiceReference1_ELabLibServiceSoap_HResultServerUpdateAsync(ByVal request As miteNo.ServiceReference1.HResultServerUpdateRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference1.HResultServerUpdateResponse) Implements miteNo.ServiceReference1.ELabLibServiceSoap.HResultServerUpdateAsync
            Return MyBase.Channel.HResultServerUpdateAsync(request)
        End Function
        
        ''' <summary>
        ''' The task yields the response, and the Integer is in Body.HResultServerUpdateResult.
        ''' </summary>
        Public Function HResultServerUpdateAsync(ByVal requestXml As String) As System.Threading.Tasks.Task(Of miteNo.ServiceReference1.HResultServerUpdateResponse)
            ' The body is built in the same steps as the synchronous form.
            Dim inValue As miteNo.ServiceReference1.HResultServerUpdateRequest = New miteNo.ServiceReference1.HResultServerUpdateRequest()
            inValue.Body = New miteNo.ServiceReference1.HResultServerUpdateRequestBody()
            inValue.Body.requestXml = requestXml
            ' The channel's task is returned without awaiting.
            Return CType(Me,miteNo.ServiceReference1.ELabLibServiceSoap).HResultServerUpdateAsync(inValue)
        End Function
        
        ''' <summary>
        ''' This is the long-named interface member for HResultServerUpdateParse.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ServiceReference1_ELabLibServiceSoap_HResultServerUpdateParse(ByVal request As miteNo.ServiceReference1.HResultServerUpdateParseRequest) As miteNo.ServiceReference1.HResultServerUpdateParseResponse Implements miteNo.ServiceReference1.ELabLibServiceSoap.HResultServerUpdateParse
            Return MyBase.Channel.HResultServerUpdateParse(request)
        End Function
        
        ''' <summary>
        ''' requestStr is sent unchanged. The result is a string, whereas HResultServerUpdate
        ''' returns an Integer.
        ''' </summary>
        Public Function HResultServerUpdateParse(ByVal requestStr As String) As String
            ' A new request is made for each call.
            Dim inValue As miteNo.ServiceReference1.HResultServerUpdateParseRequest = New miteNo.ServiceReference1.HResultServerUpdateParseRequest()
            inValue.Body = New miteNo.ServiceReference1.HResultServerUpdateParseRequestBody()
            ' The field is requestStr, not requestXml, so this request type cannot stand in for
            ' the one used by HResultServerUpdate.
            inValue.Body.requestStr = requestStr
            ' The interface call reaches
            ' ServiceReference1_ELabLibServiceSoap_HResultServerUpdateParse.
            Dim retVal As miteNo.ServiceReference1.HResultServerUpdateParseResponse = CType(Me,miteNo.ServiceReference1.ELabLibServiceSoap).HResultServerUpdateParse(inValue)
            ' The string is returned as received, and a reply without a Body throws here.
            Return retVal.Body.HResultServerUpdateParseResult
        End Function
        
        ''' <summary>
        ''' This is the Task form of the long-named member.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ServiceReference1_ELabLibServiceSoap_HResultServerUpdateParseAsync(ByVal request As miteNo.ServiceReference1.HResultServerUpdateParseRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference1.HResultServerUpdateParseResponse) Implements miteNo.ServiceReference1.ELabLibServiceSoap.HResultServerUpdateParseAsync
            Return MyBase.Channel.HResultServerUpdateParseAsync(request)
        End Function
        
        ''' <summary>
        ''' This is the Task form of HResultServerUpdateParse. The string is in
        ''' Body.HResultServerUpdateParseResult after awaiting.
        ''' </summary>
        Public Function HResultServerUpdateParseAsync(ByVal requestStr As String) As System.Threading.Tasks.Task(Of miteNo.ServiceReference1.HResultServerUpdateParseResponse)
            Dim inValue As miteNo.ServiceReference1.HResultServerUpdateParseRequest = New miteNo.ServiceReference1.HResultServerUpdateParseRequest()
            inValue.Body = New miteNo.ServiceReference1.HResultServerUpdateParseRequestBody()
            inValue.Body.requestStr = requestStr
            ' The channel's task is returned without awaiting.
            Return CType(Me,miteNo.ServiceReference1.ELabLibServiceSoap).HResultServerUpdateParseAsync(inValue)
        End Function
        
        ''' <summary>
        ''' This is the long-named interface member for SResultServerSend. It carries resultXml and
        ''' returns an Integer inside the response Body.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ServiceReference1_ELabLibServiceSoap_SResultServerSend(ByVal request As miteNo.ServiceReference1.SResultServerSendRequest) As miteNo.ServiceReference1.SResultServerSendResponse Implements miteNo.ServiceReference1.ELabLibServiceSoap.SResultServerSend
            Return MyBase.Channel.SResultServerSend(request)
        End Function
        
        ''' <summary>
        ''' resultXml is sent as one string field, and the Integer result is returned as the service
        ''' sent it.
        ''' </summary>
        Public Function SResultServerSend(ByVal resultXml As String) As Integer
            ' A new request is made for each call.
            Dim inValue As miteNo.ServiceReference1.SResultServerSendRequest = New miteNo.ServiceReference1.SResultServerSendRequest()
            inValue.Body = New miteNo.ServiceReference1.SResultServerSendRequestBody()
            ' resultXml travels as string content, so its markup is escaped in the SOAP body, in
            ' the same way as requestXml in HRequestServerSend.
            inValue.Body.resultXml = resultXml
            ' The interface call reaches ServiceReference1_ELabLibServiceSoap_SResultServerSend.
            Dim retVal As miteNo.ServiceReference1.SResultServerSendResponse = CType(Me,miteNo.ServiceReference1.ELabLibServiceSoap).SResultServerSend(inValue)
            ' The Integer is returned without being compared with any value, and a reply without a
            ' Body throws here.
            Return retVal.Body.SResultServerSendResult
        End Function
        
        ''' <summary>
        ''' This is the Task form of the long-named member.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ServiceReference1_ELabLibServiceSoap_SResultServerSendAsync(ByVal request As miteNo.ServiceReference1.SResultServerSendRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference1.SResultServerSendResponse) Implements miteNo.ServiceReference1.ELabLibServiceSoap.SResultServerSendAsync
            Return MyBase.Channel.SResultServerSendAsync(request)
        End Function
        
        ''' <summary>
        ''' The task yields the response, and the Integer is in Body.SResultServerSendResult.
        ''' </summary>
        Public Function SResultServerSendAsync(ByVal resultXml As String) As System.Threading.Tasks.Task(Of miteNo.ServiceReference1.SResultServerSendResponse)
            ' The body is built in the same steps as the synchronous form.
            Dim inValue As miteNo.ServiceReference1.SResultServerSendRequest = New miteNo.ServiceReference1.SResultServerSendRequest()
            inValue.Body = New miteNo.ServiceReference1.SResultServerSendRequestBody()
            inValue.Body.resultXml = resultXml
            ' The channel's task is returned without awaiting.
            Return CType(Me,miteNo.ServiceReference1.ELabLibServiceSoap).SResultServerSendAsync(inValue)
        End Function
        
        ''' <summary>
        ''' This is the long-named interface member for HLabLibMapServerSend.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ServiceReference1_ELabLibServiceSoap_HLabLibMapServerSend(ByVal request As miteNo.ServiceReference1.HLabLibMapServerSendRequest) As miteNo.ServiceReference1.HLabLibMapServerSendResponse Implements miteNo.ServiceReference1.ELabLibServiceSoap.HLabLibMapServerSend
            Return MyBase.Channel.HLabLibMapServerSend(request)
        End Function
        
        ''' <summary>
        ''' requestXml is sent as one string field. This class gives no meaning to the Integer that
        ''' comes back.
        ''' </summary>
        Public Function HLabLibMapServerSend(ByVal requestXml As String) As Integer
            ' A new request is made for each call.
            Dim inValue As miteNo.ServiceReference1.HLabLibMapServerSendRequest = New miteNo.ServiceReference1.HLabLibMapServerSendRequest()
            inValue.Body = New miteNo.ServiceReference1.HLabLibMapServerSendRequestBody()
            ' requestXml is stored as given, with no check that it is well formed.
            inValue.Body.requestXml = requestXml
            ' The interface call reaches
            ' ServiceReference1_ELabLibServiceSoap_HLabLibMapServerSend.
            Dim retVal As miteNo.ServiceReference1.HLabLibMapServerSendResponse = CType(Me,miteNo.ServiceReference1.ELabLibServiceSoap).HLabLibMapServerSend(inValue)
            ' The Integer has no Nothing case, but a reply without a Body throws here.
            Return retVal.Body.HLabLibMapServerSendResult
        End Function
        
        ''' <summary>
        ''' This is the Task form of the long-named member.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ServiceReference1_ELabLibServiceSoap_HLabLibMapServerSendAsync(ByVal request As miteNo.ServiceReference1.HLabLibMapServerSendRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference1.HLabLibMapServerSendResponse) Implements miteNo.ServiceReference1.ELabLibServiceSoap.HLabLibMapServerSendAsync
            Return MyBase.Channel.HLabLibMapServerSendAsync(request)
        End Function
        
        ''' <summary>
        ''' The task yields the response, and the Integer is in Body.HLabLibMapServerSendResult.
        ''' </summary>
        Public Function HLabLibMapServerSendAsync(ByVal requestXml As String) As System.Threading.Tasks.Task(Of miteNo.ServiceReference1.HLabLibMapServerSendResponse)
            ' The body is built in the same steps as the synchronous form.
            Dim inValue As miteNo.ServiceReference1.HLabLibMapServerSendRequest = New miteNo.ServiceReference1.HLabLibMapServerSendRequest()
            inValue.Body = New miteNo.ServiceReference1.HLabLibMapServerSendRequestBody()
            inValue.Body.requestXml = requestXml
            ' The channel's task is returned without awaiting.
            Return CType(Me,miteNo.ServiceReference1.ELabLibServiceSoap).HLabLibMapServerSendAsync(inValue)
        End Function
        
        ''' <summary>
        ''' This is the long-named interface member for HLabLibMapServerSendParse.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ServiceReference1_ELabLibServiceSoap_HLabLibMapServerSendParse(ByVal request As miteNo.ServiceReference1.HLabLibMapServerSendParseRequest) As miteNo.ServiceReference1.HLabLibMapServerSendParseResponse Implements miteNo.ServiceReference1.ELabLibServiceSoap.HLabLibMapServerSendParse
            Return MyBase.Channel.HLabLibMapServerSendParse(request)
        End Function
        
        ''' <summary>
        ''' requestStr is sent unchanged, and the string result is returned as is.
        ''' </summary>
        Public Function HLabLibMapServerSendParse(ByVal requestStr As String) As String
            ' A new request is made for each call.
            Dim inValue As miteNo.ServiceReference1.HLabLibMapServerSendParseRequest = New miteNo.ServiceReference1.HLabLibMapServerSendParseRequest()
            inValue.Body = New miteNo.ServiceReference1.HLabLibMapServerSendParseRequestBody()
            ' The field is requestStr, as in the other Parse operations that take a single string.
            inValue.Body.requestStr = requestStr
            ' The interface call reaches
            ' ServiceReference1_ELabLibServiceSoap_HLabLibMapServerSendParse.
            Dim retVal As miteNo.ServiceReference1.HLabLibMapServerSendParseResponse = CType(Me,miteNo.ServiceReference1.ELabLibServiceSoap).HLabLibMapServerSendParse(inValue)
            ' A reply without a Body throws here instead of returning Nothing.
            Return retVal.Body.HLabLibMapServerSendParseResult
        End Function
        
        ''' <summary>
        ''' This is the Task form of the long-named member.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ServiceReference1_ELabLibServiceSoap_HLabLibMapServerSendParseAsync(ByVal request As miteNo.ServiceReference1.HLabLibMapServerSendParseRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference1.HLabLibMapServerSendParseResponse) Implements miteNo.ServiceReference1.ELabLibServiceSoap.HLabLibMapServerSendParseAsync
            Return MyBase.Channel.HLabLibMapServerSendParseAsync(request)
        End Function
        
        ''' <summary>
        ''' This is the Task form of HLabLibMapServerSendParse. The string is in
        ''' Body.HLabLibMapServerSendParseResult after awaiting.
        ''' </summary>
        Public Function HLabLibMapServerSendParseAsync(ByVal requestStr As String) As System.Threading.Tasks.Task(Of miteNo.ServiceReference1.HLabLibMapServerSendParseResponse)
            Dim inValue As miteNo.ServiceReference1.HLabLibMapServerSendParseRequest = New miteNo.ServiceReference1.HLabLibMapServerSendParseRequest()
            inValue.Body = New miteNo.ServiceReference1.HLabLibMapServerSendParseRequestBody()
            inValue.Body.requestStr = requestStr
            ' The channel's task is returned without awaiting.
            Return CType(Me,miteNo.ServiceReference1.ELabLibServiceSoap).HLabLibMapServerSendParseAsync(inValue)
        End Function
        
        ''' <summary>
        ''' This is the long-named interface member for SLabLibMapServerReceive.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ServiceReference1_ELabLibServiceSoap_SLabLibMapServerReceive(ByVal request As miteNo.ServiceReference1.SLabLibMapServerReceiveRequest) As miteNo.ServiceReference1.SLabLibMapServerReceiveResponse Implements miteNo.ServiceReference1.ELabLibServiceSoap.SLabLibMapServerReceive
            Return MyBase.Channel.SLabLibMapServerReceive(request)
        End Function
        
        ''' <summary>
        ''' Only sCid is sent, with no date range or status. The result string is returned as is.
        ''' </summary>
        Public Function SLabLibMapServerReceive(ByVal sCid As String) As String
            ' A new request is made for each call.
            Dim inValue As miteNo.ServiceReference1.SLabLibMapServerReceiveRequest = New miteNo.ServiceReference1.SLabLibMapServerReceiveRequest()
            inValue.Body = New miteNo.ServiceReference1.SLabLibMapServerReceiveRequestBody()
            ' Trace: sCid = "S" gives Body.sCid = "S", and this method sets no other field.
            inValue.Body.sCid = sCid
            ' The interface call reaches
            ' ServiceReference1_ELabLibServiceSoap_SLabLibMapServerReceive.
            Dim retVal As miteNo.ServiceReference1.SLabLibMapServerReceiveResponse = CType(Me,miteNo.ServiceReference1.ELabLibServiceSoap).SLabLibMapServerReceive(inValue)
            ' The string is returned as received, and a reply without a Body throws here.
            Return retVal.Body.SLabLibMapServerReceiveResult
        End Function
        
        ''' <summary>
        ''' This is the Task form of the long-named member.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ServiceReference1_ELabLibServiceSoap_SLabLibMapServerReceiveAsync(ByVal request As miteNo.ServiceReference1.SLabLibMapServerReceiveRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference1.SLabLibMapServerReceiveResponse) Implements miteNo.ServiceReference1.ELabLibServiceSoap.SLabLibMapServerReceiveAsync
            Return MyBase.Channel.SLabLibMapServerReceiveAsync(request)
        End Function
        
        ''' <summary>
        ''' This is the Task form of SLabLibMapServerReceive. The string is in
        ''' Body.SLabLibMapServerReceiveResult after awaiting.
        ''' </summary>
        Public Function SLabLibMapServerReceiveAsync(ByVal sCid As String) As System.Threading.Tasks.Task(Of miteNo.ServiceReference1.SLabLibMapServerReceiveResponse)
            Dim inValue As miteNo.ServiceReference1.SLabLibMapServerReceiveRequest = New miteNo.ServiceReference1.SLabLibMapServerReceiveRequest()
            inValue.Body = New miteNo.ServiceReference1.SLabLibMapServerReceiveRequestBody()
            inValue.Body.sCid = sCid
            ' The channel's task is returned without awaiting.
            Return CType(Me,miteNo.ServiceReference1.ELabLibServiceSoap).SLabLibMapServerReceiveAsync(inValue)
        End Function
        
        ''' <summary>
        ''' This is the long-named interface member for SLabLibMapServerSend.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ServiceReference1_ELabLibServiceSoap_SLabLibMapServerSend(ByVal request As miteNo.ServiceReference1.SLabLibMapServerSendRequest) As miteNo.ServiceReference1.SLabLibMapServerSendResponse Implements miteNo.ServiceReference1.ELabLibServiceSoap.SLabLibMapServerSend
            Return MyBase.Channel.SLabLibMapServerSend(request)
        End Function
        
        ''' <summary>
        ''' resultXml is sent unchanged, and the Integer result is returned unread.
        ''' </summary>
        Public Function SLabLibMapServerSend(ByVal resultXml As String) As Integer
            ' A new request is made for each call.
            Dim inValue As miteNo.ServiceReference1.SLabLibMapServerSendRequest = New miteNo.ServiceReference1.SLabLibMapServerSendRequest()
            inValue.Body = New miteNo.ServiceReference1.SLabLibMapServerSendRequestBody()
            ' resultXml is stored as given and goes out as escaped string content.
            inValue.Body.resultXml = resultXml
            ' The interface call reaches
            ' ServiceReference1_ELabLibServiceSoap_SLabLibMapServerSend.
            Dim retVal As miteNo.ServiceReference1.SLabLibMapServerSendResponse = CType(Me,miteNo.ServiceReference1.ELabLibServiceSoap).SLabLibMapServerSend(inValue)
            ' The Integer has no Nothing case, but a reply without a Body throws here.
            Return retVal.Body.SLabLibMapServerSendResult
        End Function
        
        ''' <summary>
        ''' This is the Task form of the long-named member.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ServiceReference1_ELabLibServiceSoap_SLabLibMapServerSendAsync(ByVal request As miteNo.ServiceReference1.SLabLibMapServerSendRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference1.SLabLibMapServerSendResponse) Implements miteNo.ServiceReference1.ELabLibServiceSoap.SLabLibMapServerSendAsync
            Return MyBase.Channel.SLabLibMapServerSendAsync(request)
        End Function
        
        ''' <summary>
        ''' The task yields the response, and the Integer is in Body.SLabLibMapServerSendResult.
        ''' </summary>
        Public Function SLabLibMapServerSendAsync(ByVal resultXml As String) As System.Threading.Tasks.Task(Of miteNo.ServiceReference1.SLabLibMapServerSendResponse)
            ' The body is built in the same steps as the synchronous form.
            Dim inValue As miteNo.ServiceReference1.SLabLibMapServerSendRequest = New miteNo.ServiceReference1.SLabLibMapServerSendRequest()
            inValue.Body = New miteNo.ServiceReference1.SLabLibMapServerSendRequestBody()
            inValue.Body.resultXml = resultXml
            ' The channel's task is returned without awaiting.
            Return CType(Me,miteNo.ServiceReference1.ELabLibServiceSoap).SLabLibMapServerSendAsync(inValue)
        End Function
        
        ''' <summary>
        ''' This is the long-named interface member for SLabLibMapServerCreate.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ServiceReference1_ELabLibServiceSoap_SLabLibMapServerCreate(ByVal request As miteNo.ServiceReference1.SLabLibMapServerCreateRequest) As miteNo.ServiceReference1.SLabLibMapServerCreateResponse Implements miteNo.ServiceReference1.ELabLibServiceSoap.SLabLibMapServerCreate
            Return MyBase.Channel.SLabLibMapServerCreate(request)
        End Function
        
        ''' <summary>
        ''' Takes the same kind of argument as SLabLibMapServerSend but calls a different operation.
        ''' The Integer result is returned unread.
        ''' </summary>
        Public Function SLabLibMapServerCreate(ByVal resultXml As String) As Integer
            ' A new request is made for each call.
            Dim inValue As miteNo.ServiceReference1.SLabLibMapServerCreateRequest = New miteNo.ServiceReference1.SLabLibMapServerCreateRequest()
            inValue.Body = New miteNo.ServiceReference1.SLabLibMapServerCreateRequestBody()
            ' The field has the same name, resultXml, as in SLabLibMapServerSend, but the request
            ' types differ, so neither can be passed to the other operation.
            inValue.Body.resultXml = resultXml
            ' The interface call reaches
            ' ServiceReference1_ELabLibServiceSoap_SLabLibMapServerCreate.
            Dim retVal As miteNo.ServiceReference1.SLabLibMapServerCreateResponse = CType(Me,miteNo.ServiceReference1.ELabLibServiceSoap).SLabLibMapServerCreate(inValue)
            ' The Integer has no Nothing case, but a reply without a Body throws here.
            Return retVal.Body.SLabLibMapServerCreateResult
        End Function
        
        ''' <summary>
        ''' This is the Task form of the long-named member.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ServiceReference1_ELabLibServiceSoap_SLabLibMapServerCreateAsync(ByVal request As miteNo.ServiceReference1.SLabLibMapServerCreateRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference1.SLabLibMapServerCreateResponse) Implements miteNo.ServiceReference1.ELabLibServiceSoap.SLabLibMapServerCreateAsync
            Return MyBase.Channel.SLabLibMapServerCreateAsync(request)
        End Function
        
        ''' <summary>
        ''' The task yields the response, and the Integer is in Body.SLabLibMapServerCreateResult.
        ''' </summary>
        Public Function SLabLibMapServerCreateAsync(ByVal resultXml As String) As System.Threading.Tasks.Task(Of miteNo.ServiceReference1.SLabLibMapServerCreateResponse)
            ' The body is built in the same steps as the synchronous form.
            Dim inValue As miteNo.ServiceReference1.SLabLibMapServerCreateRequest = New miteNo.ServiceReference1.SLabLibMapServerCreateRequest()
            inValue.Body = New miteNo.ServiceReference1.SLabLibMapServerCreateRequestBody()
            inValue.Body.resultXml = resultXml
            ' The channel's task is returned without awaiting.
            Return CType(Me,miteNo.ServiceReference1.ELabLibServiceSoap).SLabLibMapServerCreateAsync(inValue)
        End Function
        
        ''' <summary>
        ''' This is the interface member for HLabLibMapServerReceive, callable by name with a
        ''' request object.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function HLabLibMapServerReceive(ByVal request As miteNo.ServiceReference1.HLabLibMapServerReceiveRequest) As miteNo.ServiceReference1.HLabLibMapServerReceiveResponse Implements miteNo.ServiceReference1.ELabLibServiceSoap.HLabLibMapServerReceive
            Return MyBase.Channel.HLabLibMapServerReceive(request)
        End Function
        
        ''' <summary>
        ''' Five positional strings: hosNum, ocsGroup, date1, date2, status. The dates and status
        ''' are sent unconverted.
        ''' </summary>
        Public Function HLabLibMapServerReceive(ByVal hosNum As String, ByVal ocsGroup As String, ByVal date1 As String, ByVal date2 As String, ByVal status As String) As String
            ' A new request is made for each call.
            Dim inValue As miteNo.ServiceReference1.HLabLibMapServerReceiveRequest = New miteNo.ServiceReference1.HLabLibMapServerReceiveRequest()
            inValue.Body = New miteNo.ServiceReference1.HLabLibMapServerReceiveRequestBody()
            inValue.Body.hosNum = hosNum
            ' ocsGroup is the second field, between hosNum and the dates, so callers coming from
            ' HResultServerReceive have to insert it there.
            inValue.Body.ocsGroup = ocsGroup
            inValue.Body.date1 = date1
            inValue.Body.date2 = date2
            ' Trace: ("H", "G", "D1", "D2", "T") sets hosNum = "H", ocsGroup = "G", date1 = "D1",
            ' date2 = "D2" and status = "T".
            inValue.Body.status = status
            ' The interface call reaches the request-taking HLabLibMapServerReceive above.
            Dim retVal As miteNo.ServiceReference1.HLabLibMapServerReceiveResponse = CType(Me,miteNo.ServiceReference1.ELabLibServiceSoap).HLabLibMapServerReceive(inValue)
            ' The string is returned as received, and a reply without a Body throws here.
            Return retVal.Body.HLabLibMapServerReceiveResult
        End Function
        
        ''' <summary>
        ''' This is the Task member for HLabLibMapServerReceive.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function HLabLibMapServerReceiveAsync(ByVal request As miteNo.ServiceReference1.HLabLibMapServerReceiveRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference1.HLabLibMapServerReceiveResponse) Implements miteNo.ServiceReference1.ELabLibServiceSoap.HLabLibMapServerReceiveAsync
            Return MyBase.Channel.HLabLibMapServerReceiveAsync(request)
        End Function
        
        ''' <summary>
        ''' Same five positional strings as the synchronous form. The result is read from the
        ''' response Body.
        ''' </summary>
        Public Function HLabLibMapServerReceiveAsync(ByVal hosNum As String, ByVal ocsGroup As String, ByVal date1 As String, ByVal date2 As String, ByVal status As String) As System.Threading.Tasks.Task(Of miteNo.ServiceReference1.HLabLibMapServerReceiveResponse)
            ' The body is built in the same steps as the synchronous form.
            Dim inValue As miteNo.ServiceReference1.HLabLibMapServerReceiveRequest = New miteNo.ServiceReference1.HLabLibMapServerReceiveRequest()
            inValue.Body = New miteNo.ServiceReference1.HLabLibMapServerReceiveRequestBody()
            inValue.Body.hosNum = hosNum
            inValue.Body.ocsGroup = ocsGroup
            inValue.Body.date1 = date1
            inValue.Body.date2 = date2
            inValue.Body.status = status
            ' The channel's task is returned without awaiting.
            Return CType(Me,miteNo.ServiceReference1.ELabLibServiceSoap).HLabLibMapServerReceiveAsync(inValue)
        End Function
        
        ''' <summary>
        ''' This is the interface member for HLabLibMapServerReceiveParse, callable by name with a
        ''' request object.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function HLabLibMapServerReceiveParse(ByVal request As miteNo.ServiceReference1.HLabLibMapServerReceiveParseRequest) As miteNo.ServiceReference1.HLabLibMapServerReceiveParseResponse Implements miteNo.ServiceReference1.ELabLibServiceSoap.HLabLibMapServerReceiveParse
            Return MyBase.Channel.HLabLibMapServerReceiveParse(request)
        End Function
        
        ''' <summary>
        ''' Same five arguments in the same order as HLabLibMapServerReceive, sent as its own
        ''' operation.
        ''' </summary>
        Public Function HLabLibMapServerReceiveParse(ByVal hosNum As String, ByVal ocsGroup As String, ByVal date1 As String, ByVal date2 As String, ByVal status As String) As String
            ' A new request of this operation's own type is made for each call.
            Dim inValue As miteNo.ServiceReference1.HLabLibMapServerReceiveParseRequest = New miteNo.ServiceReference1.HLabLibMapServerReceiveParseRequest()
            inValue.Body = New miteNo.ServiceReference1.HLabLibMapServerReceiveParseRequestBody()
            inValue.Body.hosNum = hosNum
            inValue.Body.ocsGroup = ocsGroup
            inValue.Body.date1 = date1
            inValue.Body.date2 = date2
            ' All five fields are set in the same order as in HLabLibMapServerReceive.
            inValue.Body.status = status
            ' The interface call reaches the request-taking HLabLibMapServerReceiveParse above.
            Dim retVal As miteNo.ServiceReference1.HLabLibMapServerReceiveParseResponse = CType(Me,miteNo.ServiceReference1.ELabLibServiceSoap).HLabLibMapServerReceiveParse(inValue)
            ' The string is returned as received, and a reply without a Body throws here.
            Return retVal.Body.HLabLibMapServerReceiveParseResult
        End Function
        
        ''' <summary>
        ''' This is the Task member for HLabLibMapServerReceiveParse.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function HLabLibMapServerReceiveParseAsync(ByVal request As miteNo.ServiceReference1.HLabLibMapServerReceiveParseRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference1.HLabLibMapServerReceiveParseResponse) Implements miteNo.ServiceReference1.ELabLibServiceSoap.HLabLibMapServerReceiveParseAsync
            Return MyBase.Channel.HLabLibMapServerReceiveParseAsync(request)
        End Function
        
        ''' <summary>
        ''' This is the Task form of HLabLibMapServerReceiveParse. The string is in
        ''' Body.HLabLibMapServerReceiveParseResult after awaiting.
        ''' </summary>
        Public Function HLabLibMapServerReceiveParseAsync(ByVal hosNum As String, ByVal ocsGroup As String, ByVal date1 As String, ByVal date2 As String, ByVal status As String) As System.Threading.Tasks.Task(Of miteNo.ServiceReference1.HLabLibMapServerReceiveParseResponse)
            Dim inValue As miteNo.ServiceReference1.HLabLibMapServerReceiveParseRequest = New miteNo.ServiceReference1.HLabLibMapServerReceiveParseRequest()
            inValue.Body = New miteNo.ServiceReference1.HLabLibMapServerReceiveParseRequestBody()
            inValue.Body.hosNum = hosNum
            inValue.Body.ocsGroup = ocsGroup
            inValue.Body.date1 = date1
            inValue.Body.date2 = date2
            inValue.Body.status = status
            ' The channel's task is returned without awaiting.
            Return CType(Me,miteNo.ServiceReference1.ELabLibServiceSoap).HLabLibMapServerReceiveParseAsync(inValue)
        End Function
        
        ''' <summary>
        ''' This operation has no message contract, so the channel returns the Integer itself. There
        ''' is no Body to unwrap and no separate plain-argument overload, and the meaning of the
        ''' number is set by the service.
        ''' </summary>
        Public Function TestHRequest() As Integer Implements miteNo.ServiceReference1.ELabLibServiceSoap.TestHRequest
            ' The call is written without parentheses, which VB allows for a member that takes no
            ' arguments. It is still a method call that sends a message, not a property read.
            Return MyBase.Channel.TestHRequest
        End Function
        
        ''' <summary>
        ''' Returns Task(Of Integer) directly, unlike the other Async members, which return a
        ''' response object to unwrap.
        ''' </summary>
        Public Function TestHRequestAsync() As System.Threading.Tasks.Task(Of Integer) Implements miteNo.ServiceReference1.ELabLibServiceSoap.TestHRequestAsync
            ' The Task(Of Integer) comes straight from the channel. Awaiting it gives the number,
            ' with no Body that could be Nothing.
            Return MyBase.Channel.TestHRequestAsync
        End Function
        
        ''' <summary>
        ''' Like TestHRequest, this has no message contract, so the Integer comes straight from the
        ''' channel.
        ''' </summary>
        Public Function TestSResult() As Integer Implements miteNo.ServiceReference1.ELabLibServiceSoap.TestSResult
            ' Each call sends one message, and the Integer is returned exactly as the channel
            ' gives it.
            Return MyBase.Channel.TestSResult
        End Function
        
        ''' <summary>
        ''' The task yields the Integer itself, with no Body to read.
        ''' </summary>
        Public Function TestSResultAsync() As System.Threading.Tasks.Task(Of Integer) Implements miteNo.ServiceReference1.ELabLibServiceSoap.TestSResultAsync
            ' The task is returned without awaiting, so a fault or timeout is rethrown where the
            ' caller awaits it.
            Return MyBase.Channel.TestSResultAsync
        End Function
        
        ''' <summary>
        ''' This is the interface member for TestHMapSend, callable by name with a request object.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function TestHMapSend(ByVal request As miteNo.ServiceReference1.TestHMapSendRequest) As miteNo.ServiceReference1.TestHMapSendResponse Implements miteNo.ServiceReference1.ELabLibServiceSoap.TestHMapSend
            Return MyBase.Channel.TestHMapSend(request)
        End Function
        
        ''' <summary>
        ''' Three positional strings in the order szCID, szHOSNUM, szOCSGROUP. The Integer result is
        ''' returned unread.
        ''' </summary>
        Public Function TestHMapSend(ByVal szCID As String, ByVal szHOSNUM As String, ByVal szOCSGROUP As String) As Integer
            ' A new request is made for each call.
            Dim inValue As miteNo.ServiceReference1.TestHMapSendRequest = New miteNo.ServiceReference1.TestHMapSendRequest()
            inValue.Body = New miteNo.ServiceReference1.TestHMapSendRequestBody()
            inValue.Body.szCID = szCID
            inValue.Body.szHOSNUM = szHOSNUM
            ' Trace: ("C", "H", "G") sets szCID = "C", szHOSNUM = "H" and szOCSGROUP = "G".
            inValue.Body.szOCSGROUP = szOCSGROUP
            ' The interface call reaches the request-taking TestHMapSend above.
            Dim retVal As miteNo.ServiceReference1.TestHMapSendResponse = CType(Me,miteNo.ServiceReference1.ELabLibServiceSoap).TestHMapSend(inValue)
            ' The Integer has no Nothing case, but a reply without a Body throws here.
            Return retVal.Body.TestHMapSendResult
        End Function
        
        ''' <summary>
        ''' This is the Task member for TestHMapSend.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function TestHMapSendAsync(ByVal request As miteNo.ServiceReference1.TestHMapSendRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference1.TestHMapSendResponse) Implements miteNo.ServiceReference1.ELabLibServiceSoap.TestHMapSendAsync
            Return MyBase.Channel.TestHMapSendAsync(request)
        End Function
        
        ''' <summary>
        ''' The task yields the response, and the Integer is in Body.TestHMapSendResult.
        ''' </summary>
        Public Function TestHMapSendAsync(ByVal szCID As String, ByVal szHOSNUM As String, ByVal szOCSGROUP As String) As System.Threading.Tasks.Task(Of miteNo.ServiceReference1.TestHMapSendResponse)
            ' The body is built in the same steps as the synchronous form.
            Dim inValue As miteNo.ServiceReference1.TestHMapSendRequest = New miteNo.ServiceReference1.TestHMapSendRequest()
            inValue.Body = New miteNo.ServiceReference1.TestHMapSendRequestBody()
            inValue.Body.szCID = szCID
            inValue.Body.szHOSNUM = szHOSNUM
            inValue.Body.szOCSGROUP = szOCSGROUP
            ' The channel's task is returned without awaiting.
            Return CType(Me,miteNo.ServiceReference1.ELabLibServiceSoap).TestHMapSendAsync(inValue)
        End Function
        
        ''' <summary>
        ''' This is the interface member for TestSLabLibMapServerCreate, callable by name with a
        ''' request object.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function TestSLabLibMapServerCreate(ByVal request As miteNo.ServiceReference1.TestSLabLibMapServerCreateRequest) As miteNo.ServiceReference1.TestSLabLibMapServerCreateResponse Implements miteNo.ServiceReference1.ELabLibServiceSoap.TestSLabLibMapServerCreate
            Return MyBase.Channel.TestSLabLibMapServerCreate(request)
        End Function
        
        ''' <summary>
        ''' Same three arguments in the same order as TestHMapSend, sent to a different operation.
        ''' </summary>
        Public Function TestSLabLibMapServerCreate(ByVal szCID As String, ByVal szHOSNUM As String, ByVal szOCSGROUP As String) As Integer
            ' A new request of this operation's own type is made for each call.
            Dim inValue As miteNo.ServiceReference1.TestSLabLibMapServerCreateRequest = New miteNo.ServiceReference1.TestSLabLibMapServerCreateRequest()
            inValue.Body = New miteNo.ServiceReference1.TestSLabLibMapServerCreateRequestBody()
            inValue.Body.szCID = szCID
            inValue.Body.szHOSNUM = szHOSNUM
            ' The same three fields are set as in TestHMapSend, under the same names.
            inValue.Body.szOCSGROUP = szOCSGROUP
            ' The interface call reaches the request-taking TestSLabLibMapServerCreate above.
            Dim retVal As miteNo.ServiceReference1.TestSLabLibMapServerCreateResponse = CType(Me,miteNo.ServiceReference1.ELabLibServiceSoap).TestSLabLibMapServerCreate(inValue)
            ' The Integer has no Nothing case, but a reply without a Body throws here.
            Return retVal.Body.TestSLabLibMapServerCreateResult
        End Function
        
        ''' <summary>
        ''' This is the Task member for TestSLabLibMapServerCreate.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function TestSLabLibMapServerCreateAsync(ByVal request As miteNo.ServiceReference1.TestSLabLibMapServerCreateRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference1.TestSLabLibMapServerCreateResponse) Implements miteNo.ServiceReference1.ELabLibServiceSoap.TestSLabLibMapServerCreateAsync
            Return MyBase.Channel.TestSLabLibMapServerCreateAsync(request)
        End Function
        
        ''' <summary>
        ''' The task yields the response, and the Integer is in
        ''' Body.TestSLabLibMapServerCreateResult.
        ''' </summary>
        Public Function TestSLabLibMapServerCreateAsync(ByVal szCID As String, ByVal szHOSNUM As String, ByVal szOCSGROUP As String) As System.Threading.Tasks.Task(Of miteNo.ServiceReference1.TestSLabLibMapServerCreateResponse)
            ' The body is built in the same steps as the synchronous form.
            Dim inValue As miteNo.ServiceReference1.TestSLabLibMapServerCreateRequest = New miteNo.ServiceReference1.TestSLabLibMapServerCreateRequest()
            inValue.Body = New miteNo.ServiceReference1.TestSLabLibMapServerCreateRequestBody()
            inValue.Body.szCID = szCID
            inValue.Body.szHOSNUM = szHOSNUM
            inValue.Body.szOCSGROUP = szOCSGROUP
            ' The channel's task is returned without awaiting.
            Return CType(Me,miteNo.ServiceReference1.ELabLibServiceSoap).TestSLabLibMapServerCreateAsync(inValue)
        End Function
        
        ''' <summary>
        ''' This is the interface member for TestHResultServerReceiveParse, callable by name with a
        ''' request object.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function TestHResultServerReceiveParse(ByVal request As miteNo.ServiceReference1.TestHResultServerReceiveParseRequest) As miteNo.ServiceReference1.TestHResultServerReceiveParseResponse Implements miteNo.ServiceReference1.ELabLibServiceSoap.TestHResultServerReceiveParse
            Return MyBase.Channel.TestHResultServerReceiveParse(request)
        End Function
        
        ''' <summary>
        ''' Takes no arguments, and the request body stays empty.
        ''' </summary>
        Public Function TestHResultServerReceiveParse() As String
            ' A new request is made for each call, and it carries no values.
            Dim inValue As miteNo.ServiceReference1.TestHResultServerReceiveParseRequest = New miteNo.ServiceReference1.TestHResultServerReceiveParseRequest()
            ' The empty body is attached, as in the other forms that take no arguments.
            inValue.Body = New miteNo.ServiceReference1.TestHResultServerReceiveParseRequestBody()
            ' The interface call reaches the request-taking TestHResultServerReceiveParse above.
            Dim retVal As miteNo.ServiceReference1.TestHResultServerReceiveParseResponse = CType(Me,miteNo.ServiceReference1.ELabLibServiceSoap).TestHResultServerReceiveParse(inValue)
            ' The string is returned as received, and a reply without a Body throws here.
            Return retVal.Body.TestHResultServerReceiveParseResult
        End Function
        
        ''' <summary>
        ''' This is the Task member for TestHResultServerReceiveParse.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function TestHResultServerReceiveParseAsync(ByVal request As miteNo.ServiceReference1.TestHResultServerReceiveParseRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference1.TestHResultServerReceiveParseResponse) Implements miteNo.ServiceReference1.ELabLibServiceSoap.TestHResultServerReceiveParseAsync
            Return MyBase.Channel.TestHResultServerReceiveParseAsync(request)
        End Function
        
        ''' <summary>
        ''' This is the Task form of TestHResultServerReceiveParse. The string is in
        ''' Body.TestHResultServerReceiveParseResult after awaiting.
        ''' </summary>
        Public Function TestHResultServerReceiveParseAsync() As System.Threading.Tasks.Task(Of miteNo.ServiceReference1.TestHResultServerReceiveParseResponse)
            Dim inValue As miteNo.ServiceReference1.TestHResultServerReceiveParseRequest = New miteNo.ServiceReference1.TestHResultServerReceiveParseRequest()
            inValue.Body = New miteNo.ServiceReference1.TestHResultServerReceiveParseRequestBody()
            ' The channel's task is returned without awaiting.
            Return CType(Me,miteNo.ServiceReference1.ELabLibServiceSoap).TestHResultServerReceiveParseAsync(inValue)
        End Function
    End Class
    
End Namespace
