' Wraps a SOAP contract, ELabLibServiceSoap, in a WCF client so the rest of the program can call
' each remote operation with plain strings instead of building message objects. Most operations
' get four members: an explicit interface implementation that hands a ready request to
' MyBase.Channel, a public wrapper that copies its string arguments into a fresh Request and
' RequestBody and unwraps the one result field of the reply, and an asynchronous pair built the
' same way. The async wrapper returns the whole response inside a Task. Control flows from a
' public wrapper, through a CType cast of Me to the contract interface, into the explicit
' implementation and on to the channel proxy held by ClientBase. That channel is the only state
' the members share, and every call made on one client instance goes through it. TestHRequest and
' TestSResult, with their async forms, skip the request wrappers and call the channel directly.
Namespace ServiceReference2
    
    ''' <summary>
    ''' DebuggerStepThrough makes the debugger step over these members instead of into them, so
    ''' stepping from calling code lands on the caller's next line rather than inside the
    ''' request-building plumbing. Inheriting ClientBase(Of ELabLibServiceSoap) types MyBase.Channel
    ''' as the contract. Implementing the same interface is what lets each wrapper cast Me to it and
    ''' reach the explicit implementations.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
    Public Class ELabLibServiceSoapClient
        Inherits System.ServiceModel.ClientBase(Of miteNo.ServiceReference2.ELabLibServiceSoap)
        Implements miteNo.ServiceReference2.ELabLibServiceSoap
        
        ''' <summary>
        ''' Uses the single client endpoint in the application configuration whose contract matches
        ''' ELabLibServiceSoap. ClientBase throws if the configuration holds no such endpoint or
        ''' holds several, so a config with two endpoints for this contract needs one of the named
        ''' overloads below.
        ''' </summary>
        Public Sub New()
            ' Only the channel factory is prepared here. No network traffic happens until the
            ' first operation touches MyBase.Channel.
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Picks one endpoint element by its configuration name, which is the way to choose when
        ''' several endpoints for this contract exist. Binding, address and behaviors all come from
        ''' that element.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String)
            ' An unknown endpoint name is reported by ClientBase as an exception at construction,
            ' before any call is attempted.
            MyBase.New(endpointConfigurationName)
        End Sub
        
        ''' <summary>
        ''' Keeps the binding and behaviors of the named endpoint but replaces its address with the
        ''' given string. ClientBase turns the string into an EndpointAddress, so a malformed URI
        ''' fails here with a UriFormatException rather than at the first call.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Same as the string overload but takes an already built EndpointAddress, which can also
        ''' carry identity and headers that a bare URI string cannot express.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Builds the client entirely from code: no configuration file is read. The supplied
        ''' binding must match what the service at remoteAddress accepts. A mismatch only shows up
        ''' when the first operation sends a message, not during construction.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' EditorBrowsable Advanced hides this member from IntelliSense under default settings,
        ''' steering callers to the string-based wrapper. Its class-level name differs from the
        ''' contract name, so callers reach it through the interface. The public GetELabLibMaster
        ''' wrapper does exactly that with its cast.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function ServiceReference2_ELabLibServiceSoap_GetELabLibMaster(ByVal request As miteNo.ServiceReference2.GetELabLibMasterRequest) As miteNo.ServiceReference2.GetELabLibMasterResponse Implements miteNo.ServiceReference2.ELabLibServiceSoap.GetELabLibMaster
            ' MyBase.Channel creates the proxy on first access and opens it when first used.
            ' Faults, timeouts and communication errors raised by the channel propagate unchanged,
            ' because nothing in this client catches them. A faulted channel makes later calls on
            ' the same instance fail as well.
            Return MyBase.Channel.GetELabLibMaster(request)
        End Function
        
        ''' <summary>
        ''' Builds a GetELabLibMasterRequest around the single param string, sends it through the
        ''' interface member above, and hands back only the result string from the reply body. For
        ''' example, GetELabLibMaster("A") sets Body.param to "A", waits for the reply, and returns
        ''' whatever text the reply carries in GetELabLibMasterResult.
        ''' </summary>
        Public Function GetELabLibMaster(ByVal param As String) As String
            Dim inValue As miteNo.ServiceReference2.GetELabLibMasterRequest = New miteNo.ServiceReference2.GetELabLibMasterRequest()
            ' The body gets a fresh instance before any field is set. The wrapper does not rely on
            ' the request type's own constructor to provide one, so the assignment on the next
            ' line always has a target.
            inValue.Body = New miteNo.ServiceReference2.GetELabLibMasterRequestBody()
            ' The argument is copied unchanged. Nothing, empty strings and any length go through
            ' without checks here. How a Nothing value appears in the outgoing message depends on
            ' the body type's serialization.
            inValue.Body.param = param
            ' The cast to the contract interface selects the explicit implementation even though
            ' its class-level name differs. The call blocks the calling thread until the reply
            ' arrives or the binding's send timeout expires.
            Dim retVal As miteNo.ServiceReference2.GetELabLibMasterResponse = CType(Me,miteNo.ServiceReference2.ELabLibServiceSoap).GetELabLibMaster(inValue)
            ' Only the result string leaves this method; the rest of the response is dropped. If
            ' the reply arrives with Body set to Nothing, this line throws NullReferenceException
            ' rather than returning an empty string.
            Return retVal.Body.GetELabLibMasterResult
        End Function
        
        ''' <summary>
        ''' Returns the channel's Task without awaiting it. The Task completes when the reply
        ''' arrives, and transport or fault errors surface when the caller awaits it, not when this
        ''' member returns.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function ServiceReference2_ELabLibServiceSoap_GetELabLibMasterAsync(ByVal request As miteNo.ServiceReference2.GetELabLibMasterRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference2.GetELabLibMasterResponse) Implements miteNo.ServiceReference2.ELabLibServiceSoap.GetELabLibMasterAsync
            ' No continuation is attached, so completion runs on whatever context the channel
            ' uses. A caller that updates UI after awaiting depends on its own await to capture
            ' its context.
            Return MyBase.Channel.GetELabLibMasterAsync(request)
        End Function
        
        ''' <summary>
        ''' Prepares the same request as the synchronous wrapper but returns Task(Of
        ''' GetELabLibMasterResponse), not Task(Of String). After awaiting, the caller must read
        ''' Body.GetELabLibMasterResult itself. Argument copying runs synchronously on the calling
        ''' thread before the send begins.
        ''' </summary>
        Public Function GetELabLibMasterAsync(ByVal param As String) As System.Threading.Tasks.Task(Of miteNo.ServiceReference2.GetELabLibMasterResponse)
            Dim inValue As miteNo.ServiceReference2.GetELabLibMasterRequest = New miteNo.ServiceReference2.GetELabLibMasterRequest()
            inValue.Body = New miteNo.ServiceReference2.GetELabLibMasterRequestBody()
            inValue.Body.param = param
            ' The Task is passed straight back without Async or Await, so any exception thrown
            ' while building the request occurs before a Task exists and reaches the caller
            ' directly.
            Return CType(Me,miteNo.ServiceReference2.ELabLibServiceSoap).GetELabLibMasterAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Follows the same pattern as the GetELabLibMaster pair: a hidden, differently named
        ''' interface member that forwards a prepared GetELabSMSDataParseRequest to the shared
        ''' channel and returns the raw response object.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function ServiceReference2_ELabLibServiceSoap_GetELabSMSDataParse(ByVal request As miteNo.ServiceReference2.GetELabSMSDataParseRequest) As miteNo.ServiceReference2.GetELabSMSDataParseResponse Implements miteNo.ServiceReference2.ELabLibServiceSoap.GetELabSMSDataParse
            Return MyBase.Channel.GetELabSMSDataParse(request)
        End Function
        
        ''' <summary>
        ''' Wraps one string argument into GetELabSMSDataParseRequestBody.param and returns the
        ''' GetELabSMSDataParseResult text from the reply. The returned string is not inspected or
        ''' parsed here; its layout is defined by the remote operation.
        ''' </summary>
        Public Function GetELabSMSDataParse(ByVal param As String) As String
            Dim inValue As miteNo.ServiceReference2.GetELabSMSDataParseRequest = New miteNo.ServiceReference2.GetELabSMSDataParseRequest()
            inValue.Body = New miteNo.ServiceReference2.GetELabSMSDataParseRequestBody()
            inValue.Body.param = param
            ' Blocking round trip through the interface cast. It uses the same channel as every
            ' other operation on this instance, so an earlier fault on any operation also breaks
            ' this one.
            Dim retVal As miteNo.ServiceReference2.GetELabSMSDataParseResponse = CType(Me,miteNo.ServiceReference2.ELabLibServiceSoap).GetELabSMSDataParse(inValue)
            ' Throws NullReferenceException if the reply body is missing, because Body is
            ' dereferenced without a check.
            Return retVal.Body.GetELabSMSDataParseResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function ServiceReference2_ELabLibServiceSoap_GetELabSMSDataParseAsync(ByVal request As miteNo.ServiceReference2.GetELabSMSDataParseRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference2.GetELabSMSDataParseResponse) Implements miteNo.ServiceReference2.ELabLibServiceSoap.GetELabSMSDataParseAsync
            Return MyBase.Channel.GetELabSMSDataParseAsync(request)
        End Function
        
        ''' <summary>
        ''' Asynchronous form of GetELabSMSDataParse. The caller receives the full response and must
        ''' unwrap Body.GetELabSMSDataParseResult after awaiting, unlike the synchronous wrapper,
        ''' which unwraps it here.
        ''' </summary>
        Public Function GetELabSMSDataParseAsync(ByVal param As String) As System.Threading.Tasks.Task(Of miteNo.ServiceReference2.GetELabSMSDataParseResponse)
            Dim inValue As miteNo.ServiceReference2.GetELabSMSDataParseRequest = New miteNo.ServiceReference2.GetELabSMSDataParseRequest()
            inValue.Body = New miteNo.ServiceReference2.GetELabSMSDataParseRequestBody()
            inValue.Body.param = param
            Return CType(Me,miteNo.ServiceReference2.ELabLibServiceSoap).GetELabSMSDataParseAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Interface member for GetELabLibMasterParse, reached only through the contract type. Like
        ''' the others, it adds no logic between the request and MyBase.Channel.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function ServiceReference2_ELabLibServiceSoap_GetELabLibMasterParse(ByVal request As miteNo.ServiceReference2.GetELabLibMasterParseRequest) As miteNo.ServiceReference2.GetELabLibMasterParseResponse Implements miteNo.ServiceReference2.ELabLibServiceSoap.GetELabLibMasterParse
            Return MyBase.Channel.GetELabLibMasterParse(request)
        End Function
        
        ''' <summary>
        ''' Sends param in a GetELabLibMasterParseRequest and returns the
        ''' GetELabLibMasterParseResult string. The flow matches GetELabLibMaster, but the request
        ''' and response types differ, so the two cannot share a body instance.
        ''' </summary>
        Public Function GetELabLibMasterParse(ByVal param As String) As String
            Dim inValue As miteNo.ServiceReference2.GetELabLibMasterParseRequest = New miteNo.ServiceReference2.GetELabLibMasterParseRequest()
            inValue.Body = New miteNo.ServiceReference2.GetELabLibMasterParseRequestBody()
            inValue.Body.param = param
            ' A timeout or fault here leaves the channel unusable for any operation on this
            ' client. Callers that retry need a new ELabLibServiceSoapClient, not a second call on
            ' this one.
            Dim retVal As miteNo.ServiceReference2.GetELabLibMasterParseResponse = CType(Me,miteNo.ServiceReference2.ELabLibServiceSoap).GetELabLibMasterParse(inValue)
            Return retVal.Body.GetELabLibMasterParseResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function ServiceReference2_ELabLibServiceSoap_GetELabLibMasterParseAsync(ByVal request As miteNo.ServiceReference2.GetELabLibMasterParseRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference2.GetELabLibMasterParseResponse) Implements miteNo.ServiceReference2.ELabLibServiceSoap.GetELabLibMasterParseAsync
            Return MyBase.Channel.GetELabLibMasterParseAsync(request)
        End Function
        
        ''' <summary>
        ''' Returns the pending response object for GetELabLibMasterParse. The result string sits at
        ''' Body.GetELabLibMasterParseResult once the Task completes.
        ''' </summary>
        Public Function GetELabLibMasterParseAsync(ByVal param As String) As System.Threading.Tasks.Task(Of miteNo.ServiceReference2.GetELabLibMasterParseResponse)
            Dim inValue As miteNo.ServiceReference2.GetELabLibMasterParseRequest = New miteNo.ServiceReference2.GetELabLibMasterParseRequest()
            inValue.Body = New miteNo.ServiceReference2.GetELabLibMasterParseRequestBody()
            inValue.Body.param = param
            Return CType(Me,miteNo.ServiceReference2.ELabLibServiceSoap).GetELabLibMasterParseAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Unlike the members above, this interface implementation keeps the contract's own name
        ''' and is public by Visual Basic default. The string-based wrapper below shares the name,
        ''' and overload resolution picks this version only when a GetELabLibMasterKeyParseRequest
        ''' is passed.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function GetELabLibMasterKeyParse(ByVal request As miteNo.ServiceReference2.GetELabLibMasterKeyParseRequest) As miteNo.ServiceReference2.GetELabLibMasterKeyParseResponse Implements miteNo.ServiceReference2.ELabLibServiceSoap.GetELabLibMasterKeyParse
            ' Passes the caller's request object through untouched. A caller using this overload
            ' directly must have set Body first, because nothing here creates it.
            Return MyBase.Channel.GetELabLibMasterKeyParse(request)
        End Function
        
        ''' <summary>
        ''' Copies param and bzcode into one body and returns the GetELabLibMasterKeyParseResult
        ''' string. For example, ("A", "B") yields a body with param "A" and bzcode "B". Swapping
        ''' the arguments swaps the fields, since both are plain strings and the compiler cannot
        ''' catch it.
        ''' </summary>
        Public Function GetELabLibMasterKeyParse(ByVal param As String, ByVal bzcode As String) As String
            Dim inValue As miteNo.ServiceReference2.GetELabLibMasterKeyParseRequest = New miteNo.ServiceReference2.GetELabLibMasterKeyParseRequest()
            inValue.Body = New miteNo.ServiceReference2.GetELabLibMasterKeyParseRequestBody()
            inValue.Body.param = param
            inValue.Body.bzcode = bzcode
            ' The cast is kept even though direct overload resolution would also pick the request
            ' overload here. Routing through the interface keeps every wrapper on one path.
            Dim retVal As miteNo.ServiceReference2.GetELabLibMasterKeyParseResponse = CType(Me,miteNo.ServiceReference2.ELabLibServiceSoap).GetELabLibMasterKeyParse(inValue)
            Return retVal.Body.GetELabLibMasterKeyParseResult
        End Function
        
        ''' <summary>
        ''' Async counterpart of the request-level member above, also public under the contract name
        ''' and distinguished from the string overload only by its parameter type.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function GetELabLibMasterKeyParseAsync(ByVal request As miteNo.ServiceReference2.GetELabLibMasterKeyParseRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference2.GetELabLibMasterKeyParseResponse) Implements miteNo.ServiceReference2.ELabLibServiceSoap.GetELabLibMasterKeyParseAsync
            Return MyBase.Channel.GetELabLibMasterKeyParseAsync(request)
        End Function
        
        ''' <summary>
        ''' Sets the same two fields as the synchronous wrapper and returns the unopened response
        ''' Task. The caller reads Body.GetELabLibMasterKeyParseResult after completion.
        ''' </summary>
        Public Function GetELabLibMasterKeyParseAsync(ByVal param As String, ByVal bzcode As String) As System.Threading.Tasks.Task(Of miteNo.ServiceReference2.GetELabLibMasterKeyParseResponse)
            Dim inValue As miteNo.ServiceReference2.GetELabLibMasterKeyParseRequest = New miteNo.ServiceReference2.GetELabLibMasterKeyParseRequest()
            inValue.Body = New miteNo.ServiceReference2.GetELabLibMasterKeyParseRequestBody()
            inValue.Body.param = param
            inValue.Body.bzcode = bzcode
            Return CType(Me,miteNo.ServiceReference2.ELabLibServiceSoap).GetELabLibMasterKeyParseAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Request-level member for the three-field priority key parse operation. It keeps its
        ''' contract name, so it overloads the string wrapper below by parameter list.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function GetELabLibMasterPriorityKeyParse(ByVal request As miteNo.ServiceReference2.GetELabLibMasterPriorityKeyParseRequest) As miteNo.ServiceReference2.GetELabLibMasterPriorityKeyParseResponse Implements miteNo.ServiceReference2.ELabLibServiceSoap.GetELabLibMasterPriorityKeyParse
            Return MyBase.Channel.GetELabLibMasterPriorityKeyParse(request)
        End Function
        
        ''' <summary>
        ''' Fills cid, param and bzcode in that order and returns the
        ''' GetELabLibMasterPriorityKeyParseResult string. The order of the assignments does not
        ''' matter, because all three are written before the single send on the next statement.
        ''' </summary>
        Public Function GetELabLibMasterPriorityKeyParse(ByVal cid As String, ByVal param As String, ByVal bzcode As String) As String
            Dim inValue As miteNo.ServiceReference2.GetELabLibMasterPriorityKeyParseRequest = New miteNo.ServiceReference2.GetELabLibMasterPriorityKeyParseRequest()
            inValue.Body = New miteNo.ServiceReference2.GetELabLibMasterPriorityKeyParseRequestBody()
            inValue.Body.cid = cid
            inValue.Body.param = param
            inValue.Body.bzcode = bzcode
            ' Exactly one message is sent per call; the three arguments never travel separately.
            Dim retVal As miteNo.ServiceReference2.GetELabLibMasterPriorityKeyParseResponse = CType(Me,miteNo.ServiceReference2.ELabLibServiceSoap).GetELabLibMasterPriorityKeyParse(inValue)
            Return retVal.Body.GetELabLibMasterPriorityKeyParseResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function GetELabLibMasterPriorityKeyParseAsync(ByVal request As miteNo.ServiceReference2.GetELabLibMasterPriorityKeyParseRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference2.GetELabLibMasterPriorityKeyParseResponse) Implements miteNo.ServiceReference2.ELabLibServiceSoap.GetELabLibMasterPriorityKeyParseAsync
            Return MyBase.Channel.GetELabLibMasterPriorityKeyParseAsync(request)
        End Function
        
        ''' <summary>
        ''' Asynchronous form with the same three inputs. Any field left unset by a caller that
        ''' builds the request manually through the overload above goes out with the body type's
        ''' default.
        ''' </summary>
        Public Function GetELabLibMasterPriorityKeyParseAsync(ByVal cid As String, ByVal param As String, ByVal bzcode As String) As System.Threading.Tasks.Task(Of miteNo.ServiceReference2.GetELabLibMasterPriorityKeyParseResponse)
            Dim inValue As miteNo.ServiceReference2.GetELabLibMasterPriorityKeyParseRequest = New miteNo.ServiceReference2.GetELabLibMasterPriorityKeyParseRequest()
            inValue.Body = New miteNo.ServiceReference2.GetELabLibMasterPriorityKeyParseRequestBody()
            inValue.Body.cid = cid
            inValue.Body.param = param
            inValue.Body.bzcode = bzcode
            Return CType(Me,miteNo.ServiceReference2.ELabLibServiceSoap).GetELabLibMasterPriorityKeyParseAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Hidden, renamed interface member for GetELabLibSub that forwards the request to the
        ''' channel.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function ServiceReference2_ELabLibServiceSoap_GetELabLibSub(ByVal request As miteNo.ServiceReference2.GetELabLibSubRequest) As miteNo.ServiceReference2.GetELabLibSubResponse Implements miteNo.ServiceReference2.ELabLibServiceSoap.GetELabLibSub
            Return MyBase.Channel.GetELabLibSub(request)
        End Function
        
        ''' <summary>
        ''' One-string wrapper for GetELabLibSub, mirroring GetELabLibMaster. The returned
        ''' GetELabLibSubResult is passed back without trimming or validation.
        ''' </summary>
        Public Function GetELabLibSub(ByVal param As String) As String
            Dim inValue As miteNo.ServiceReference2.GetELabLibSubRequest = New miteNo.ServiceReference2.GetELabLibSubRequest()
            inValue.Body = New miteNo.ServiceReference2.GetELabLibSubRequestBody()
            inValue.Body.param = param
            Dim retVal As miteNo.ServiceReference2.GetELabLibSubResponse = CType(Me,miteNo.ServiceReference2.ELabLibServiceSoap).GetELabLibSub(inValue)
            Return retVal.Body.GetELabLibSubResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function ServiceReference2_ELabLibServiceSoap_GetELabLibSubAsync(ByVal request As miteNo.ServiceReference2.GetELabLibSubRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference2.GetELabLibSubResponse) Implements miteNo.ServiceReference2.ELabLibServiceSoap.GetELabLibSubAsync
            Return MyBase.Channel.GetELabLibSubAsync(request)
        End Function
        
        ''' <summary>
        ''' Returns Task(Of GetELabLibSubResponse); awaiting callers unwrap Body.GetELabLibSubResult
        ''' themselves.
        ''' </summary>
        Public Function GetELabLibSubAsync(ByVal param As String) As System.Threading.Tasks.Task(Of miteNo.ServiceReference2.GetELabLibSubResponse)
            Dim inValue As miteNo.ServiceReference2.GetELabLibSubRequest = New miteNo.ServiceReference2.GetELabLibSubRequest()
            inValue.Body = New miteNo.ServiceReference2.GetELabLibSubRequestBody()
            inValue.Body.param = param
            Return CType(Me,miteNo.ServiceReference2.ELabLibServiceSoap).GetELabLibSubAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Renamed interface member for GetELabLibSubParse; it reaches the channel with the
        ''' caller's request unchanged.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function ServiceReference2_ELabLibServiceSoap_GetELabLibSubParse(ByVal request As miteNo.ServiceReference2.GetELabLibSubParseRequest) As miteNo.ServiceReference2.GetELabLibSubParseResponse Implements miteNo.ServiceReference2.ELabLibServiceSoap.GetELabLibSubParse
            Return MyBase.Channel.GetELabLibSubParse(request)
        End Function
        
        ''' <summary>
        ''' Sends param and returns GetELabLibSubParseResult. A missing reply body raises
        ''' NullReferenceException at the return statement.
        ''' </summary>
        Public Function GetELabLibSubParse(ByVal param As String) As String
            Dim inValue As miteNo.ServiceReference2.GetELabLibSubParseRequest = New miteNo.ServiceReference2.GetELabLibSubParseRequest()
            inValue.Body = New miteNo.ServiceReference2.GetELabLibSubParseRequestBody()
            inValue.Body.param = param
            Dim retVal As miteNo.ServiceReference2.GetELabLibSubParseResponse = CType(Me,miteNo.ServiceReference2.ELabLibServiceSoap).GetELabLibSubParse(inValue)
            Return retVal.Body.GetELabLibSubParseResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function ServiceReference2_ELabLibServiceSoap_GetELabLibSubParseAsync(ByVal request As miteNo.ServiceReference2.GetELabLibSubParseRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference2.GetELabLibSubParseResponse) Implements miteNo.ServiceReference2.ELabLibServiceSoap.GetELabLibSubParseAsync
            Return MyBase.Channel.GetELabLibSubParseAsync(request)
        End Function
        
        ''' <summary>
        ''' Asynchronous GetELabLibSubParse; request construction finishes before the Task is
        ''' created.
        ''' </summary>
        Public Function GetELabLibSubParseAsync(ByVal param As String) As System.Threading.Tasks.Task(Of miteNo.ServiceReference2.GetELabLibSubParseResponse)
            Dim inValue As miteNo.ServiceReference2.GetELabLibSubParseRequest = New miteNo.ServiceReference2.GetELabLibSubParseRequest()
            inValue.Body = New miteNo.ServiceReference2.GetELabLibSubParseRequestBody()
            inValue.Body.param = param
            Return CType(Me,miteNo.ServiceReference2.ELabLibServiceSoap).GetELabLibSubParseAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Public request-level member under the contract name, overloaded with the two-string
        ''' wrapper below.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function GetELabLibSubKeyParse(ByVal request As miteNo.ServiceReference2.GetELabLibSubKeyParseRequest) As miteNo.ServiceReference2.GetELabLibSubKeyParseResponse Implements miteNo.ServiceReference2.ELabLibServiceSoap.GetELabLibSubKeyParse
            Return MyBase.Channel.GetELabLibSubKeyParse(request)
        End Function
        
        ''' <summary>
        ''' Copies param and bzcode and returns GetELabLibSubKeyParseResult, following the same
        ''' shape as GetELabLibMasterKeyParse but with its own request and response types.
        ''' </summary>
        Public Function GetELabLibSubKeyParse(ByVal param As String, ByVal bzcode As String) As String
            Dim inValue As miteNo.ServiceReference2.GetELabLibSubKeyParseRequest = New miteNo.ServiceReference2.GetELabLibSubKeyParseRequest()
            inValue.Body = New miteNo.ServiceReference2.GetELabLibSubKeyParseRequestBody()
            inValue.Body.param = param
            inValue.Body.bzcode = bzcode
            Dim retVal As miteNo.ServiceReference2.GetELabLibSubKeyParseResponse = CType(Me,miteNo.ServiceReference2.ELabLibServiceSoap).GetELabLibSubKeyParse(inValue)
            Return retVal.Body.GetELabLibSubKeyParseResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function GetELabLibSubKeyParseAsync(ByVal request As miteNo.ServiceReference2.GetELabLibSubKeyParseRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference2.GetELabLibSubKeyParseResponse) Implements miteNo.ServiceReference2.ELabLibServiceSoap.GetELabLibSubKeyParseAsync
            Return MyBase.Channel.GetELabLibSubKeyParseAsync(request)
        End Function
        
        ''' <summary>
        ''' Async variant; the returned Task carries the whole GetELabLibSubKeyParseResponse.
        ''' </summary>
        Public Function GetELabLibSubKeyParseAsync(ByVal param As String, ByVal bzcode As String) As System.Threading.Tasks.Task(Of miteNo.ServiceReference2.GetELabLibSubKeyParseResponse)
            Dim inValue As miteNo.ServiceReference2.GetELabLibSubKeyParseRequest = New miteNo.ServiceReference2.GetELabLibSubKeyParseRequest()
            inValue.Body = New miteNo.ServiceReference2.GetELabLibSubKeyParseRequestBody()
            inValue.Body.param = param
            inValue.Body.bzcode = bzcode
            Return CType(Me,miteNo.ServiceReference2.ELabLibServiceSoap).GetELabLibSubKeyParseAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Request-level member for GetELabSpcLib. It has no parameterless overload clash because
        ''' the wrapper below takes no arguments while this one takes a request.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function GetELabSpcLib(ByVal request As miteNo.ServiceReference2.GetELabSpcLibRequest) As miteNo.ServiceReference2.GetELabSpcLibResponse Implements miteNo.ServiceReference2.ELabLibServiceSoap.GetELabSpcLib
            Return MyBase.Channel.GetELabSpcLib(request)
        End Function
        
        ''' <summary>
        ''' Takes no input. A body is still created and attached so the request has the same shape
        ''' as every other wrapper, even though no field is set. The only output is
        ''' GetELabSpcLibResult.
        ''' </summary>
        Public Function GetELabSpcLib() As String
            Dim inValue As miteNo.ServiceReference2.GetELabSpcLibRequest = New miteNo.ServiceReference2.GetELabSpcLibRequest()
            inValue.Body = New miteNo.ServiceReference2.GetELabSpcLibRequestBody()
            ' Repeated calls send identical requests, so any difference between results comes only
            ' from the service side.
            Dim retVal As miteNo.ServiceReference2.GetELabSpcLibResponse = CType(Me,miteNo.ServiceReference2.ELabLibServiceSoap).GetELabSpcLib(inValue)
            Return retVal.Body.GetELabSpcLibResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function GetELabSpcLibAsync(ByVal request As miteNo.ServiceReference2.GetELabSpcLibRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference2.GetELabSpcLibResponse) Implements miteNo.ServiceReference2.ELabLibServiceSoap.GetELabSpcLibAsync
            Return MyBase.Channel.GetELabSpcLibAsync(request)
        End Function
        
        ''' <summary>
        ''' Parameterless async form; the Task yields the full GetELabSpcLibResponse.
        ''' </summary>
        Public Function GetELabSpcLibAsync() As System.Threading.Tasks.Task(Of miteNo.ServiceReference2.GetELabSpcLibResponse)
            Dim inValue As miteNo.ServiceReference2.GetELabSpcLibRequest = New miteNo.ServiceReference2.GetELabSpcLibRequest()
            inValue.Body = New miteNo.ServiceReference2.GetELabSpcLibRequestBody()
            Return CType(Me,miteNo.ServiceReference2.ELabLibServiceSoap).GetELabSpcLibAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Interface member for GetELabSpcLibParse, public under its contract name.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function GetELabSpcLibParse(ByVal request As miteNo.ServiceReference2.GetELabSpcLibParseRequest) As miteNo.ServiceReference2.GetELabSpcLibParseResponse Implements miteNo.ServiceReference2.ELabLibServiceSoap.GetELabSpcLibParse
            Return MyBase.Channel.GetELabSpcLibParse(request)
        End Function
        
        ''' <summary>
        ''' Like GetELabSpcLib, sends an empty body and returns the GetELabSpcLibParseResult string
        ''' as received.
        ''' </summary>
        Public Function GetELabSpcLibParse() As String
            Dim inValue As miteNo.ServiceReference2.GetELabSpcLibParseRequest = New miteNo.ServiceReference2.GetELabSpcLibParseRequest()
            inValue.Body = New miteNo.ServiceReference2.GetELabSpcLibParseRequestBody()
            Dim retVal As miteNo.ServiceReference2.GetELabSpcLibParseResponse = CType(Me,miteNo.ServiceReference2.ELabLibServiceSoap).GetELabSpcLibParse(inValue)
            Return retVal.Body.GetELabSpcLibParseResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function GetELabSpcLibParseAsync(ByVal request As miteNo.ServiceReference2.GetELabSpcLibParseRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference2.GetELabSpcLibParseResponse) Implements miteNo.ServiceReference2.ELabLibServiceSoap.GetELabSpcLibParseAsync
            Return MyBase.Channel.GetELabSpcLibParseAsync(request)
        End Function
        
        ''' <summary>
        ''' Async form that returns the unopened response Task for GetELabSpcLibParse.
        ''' </summary>
        Public Function GetELabSpcLibParseAsync() As System.Threading.Tasks.Task(Of miteNo.ServiceReference2.GetELabSpcLibParseResponse)
            Dim inValue As miteNo.ServiceReference2.GetELabSpcLibParseRequest = New miteNo.ServiceReference2.GetELabSpcLibParseRequest()
            inValue.Body = New miteNo.ServiceReference2.GetELabSpcLibParseRequestBody()
            Return CType(Me,miteNo.ServiceReference2.ELabLibServiceSoap).GetELabSpcLibParseAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Hidden, renamed member implementing GetFtp; a plain pass-through to the channel.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function ServiceReference2_ELabLibServiceSoap_GetFtp(ByVal request As miteNo.ServiceReference2.GetFtpRequest) As miteNo.ServiceReference2.GetFtpResponse Implements miteNo.ServiceReference2.ELabLibServiceSoap.GetFtp
            Return MyBase.Channel.GetFtp(request)
        End Function
        
        ''' <summary>
        ''' Puts the single param into GetFtpRequestBody and returns GetFtpResult. This client does
        ''' not interpret or act on the returned text; what it contains is up to the remote
        ''' operation.
        ''' </summary>
        Public Function GetFtp(ByVal param As String) As String
            Dim inValue As miteNo.ServiceReference2.GetFtpRequest = New miteNo.ServiceReference2.GetFtpRequest()
            inValue.Body = New miteNo.ServiceReference2.GetFtpRequestBody()
            inValue.Body.param = param
            Dim retVal As miteNo.ServiceReference2.GetFtpResponse = CType(Me,miteNo.ServiceReference2.ELabLibServiceSoap).GetFtp(inValue)
            Return retVal.Body.GetFtpResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function ServiceReference2_ELabLibServiceSoap_GetFtpAsync(ByVal request As miteNo.ServiceReference2.GetFtpRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference2.GetFtpResponse) Implements miteNo.ServiceReference2.ELabLibServiceSoap.GetFtpAsync
            Return MyBase.Channel.GetFtpAsync(request)
        End Function
        
        ''' <summary>
        ''' Async GetFtp; the caller unwraps Body.GetFtpResult after awaiting.
        ''' </summary>
        Public Function GetFtpAsync(ByVal param As String) As System.Threading.Tasks.Task(Of miteNo.ServiceReference2.GetFtpResponse)
            Dim inValue As miteNo.ServiceReference2.GetFtpRequest = New miteNo.ServiceReference2.GetFtpRequest()
            inValue.Body = New miteNo.ServiceReference2.GetFtpRequestBody()
            inValue.Body.param = param
            Return CType(Me,miteNo.ServiceReference2.ELabLibServiceSoap).GetFtpAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Renamed member implementing GetFtpParse.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function ServiceReference2_ELabLibServiceSoap_GetFtpParse(ByVal request As miteNo.ServiceReference2.GetFtpParseRequest) As miteNo.ServiceReference2.GetFtpParseResponse Implements miteNo.ServiceReference2.ELabLibServiceSoap.GetFtpParse
            Return MyBase.Channel.GetFtpParse(request)
        End Function
        
        ''' <summary>
        ''' Sends param and returns GetFtpParseResult, with the same null-body behaviour as the
        ''' other synchronous wrappers.
        ''' </summary>
        Public Function GetFtpParse(ByVal param As String) As String
            Dim inValue As miteNo.ServiceReference2.GetFtpParseRequest = New miteNo.ServiceReference2.GetFtpParseRequest()
            inValue.Body = New miteNo.ServiceReference2.GetFtpParseRequestBody()
            inValue.Body.param = param
            Dim retVal As miteNo.ServiceReference2.GetFtpParseResponse = CType(Me,miteNo.ServiceReference2.ELabLibServiceSoap).GetFtpParse(inValue)
            Return retVal.Body.GetFtpParseResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function ServiceReference2_ELabLibServiceSoap_GetFtpParseAsync(ByVal request As miteNo.ServiceReference2.GetFtpParseRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference2.GetFtpParseResponse) Implements miteNo.ServiceReference2.ELabLibServiceSoap.GetFtpParseAsync
            Return MyBase.Channel.GetFtpParseAsync(request)
        End Function
        
        ''' <summary>
        ''' Asynchronous GetFtpParse returning the full response in a Task.
        ''' </summary>
        Public Function GetFtpParseAsync(ByVal param As String) As System.Threading.Tasks.Task(Of miteNo.ServiceReference2.GetFtpParseResponse)
            Dim inValue As miteNo.ServiceReference2.GetFtpParseRequest = New miteNo.ServiceReference2.GetFtpParseRequest()
            inValue.Body = New miteNo.ServiceReference2.GetFtpParseRequestBody()
            inValue.Body.param = param
            Return CType(Me,miteNo.ServiceReference2.ELabLibServiceSoap).GetFtpParseAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Request-level GetAuth, public under the contract name and overloaded by parameter type
        ''' with the two-string wrapper.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function GetAuth(ByVal request As miteNo.ServiceReference2.GetAuthRequest) As miteNo.ServiceReference2.GetAuthResponse Implements miteNo.ServiceReference2.ELabLibServiceSoap.GetAuth
            Return MyBase.Channel.GetAuth(request)
        End Function
        
        ''' <summary>
        ''' Copies id and password into the body unchanged and returns the GetAuthResult string. No
        ''' hashing or encoding happens in this client. Whether the values are protected in transit
        ''' is decided entirely by the binding's security settings chosen at construction.
        ''' </summary>
        Public Function GetAuth(ByVal id As String, ByVal password As String) As String
            Dim inValue As miteNo.ServiceReference2.GetAuthRequest = New miteNo.ServiceReference2.GetAuthRequest()
            inValue.Body = New miteNo.ServiceReference2.GetAuthRequestBody()
            inValue.Body.id = id
            inValue.Body.password = password
            ' The blocking send carries both credentials in a single message. A failure here
            ' surfaces as the channel's exception, not as a particular result string.
            Dim retVal As miteNo.ServiceReference2.GetAuthResponse = CType(Me,miteNo.ServiceReference2.ELabLibServiceSoap).GetAuth(inValue)
            Return retVal.Body.GetAuthResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function GetAuthAsync(ByVal request As miteNo.ServiceReference2.GetAuthRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference2.GetAuthResponse) Implements miteNo.ServiceReference2.ELabLibServiceSoap.GetAuthAsync
            Return MyBase.Channel.GetAuthAsync(request)
        End Function
        
        ''' <summary>
        ''' Async GetAuth with the same two fields; the caller reads Body.GetAuthResult after
        ''' completion.
        ''' </summary>
        Public Function GetAuthAsync(ByVal id As String, ByVal password As String) As System.Threading.Tasks.Task(Of miteNo.ServiceReference2.GetAuthResponse)
            Dim inValue As miteNo.ServiceReference2.GetAuthRequest = New miteNo.ServiceReference2.GetAuthRequest()
            inValue.Body = New miteNo.ServiceReference2.GetAuthRequestBody()
            inValue.Body.id = id
            inValue.Body.password = password
            Return CType(Me,miteNo.ServiceReference2.ELabLibServiceSoap).GetAuthAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Request-level GetLastONO, overloaded with the four-string wrapper below.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function GetLastONO(ByVal request As miteNo.ServiceReference2.GetLastONORequest) As miteNo.ServiceReference2.GetLastONOResponse Implements miteNo.ServiceReference2.ELabLibServiceSoap.GetLastONO
            Return MyBase.Channel.GetLastONO(request)
        End Function
        
        ''' <summary>
        ''' Copies cid, hosnum, cno and wno into one body and returns GetLastONOResult. All four are
        ''' strings, so passing them in the wrong order compiles and is sent as given.
        ''' </summary>
        Public Function GetLastONO(ByVal cid As String, ByVal hosnum As String, ByVal cno As String, ByVal wno As String) As String
            Dim inValue As miteNo.ServiceReference2.GetLastONORequest = New miteNo.ServiceReference2.GetLastONORequest()
            inValue.Body = New miteNo.ServiceReference2.GetLastONORequestBody()
            inValue.Body.cid = cid
            inValue.Body.hosnum = hosnum
            inValue.Body.cno = cno
            inValue.Body.wno = wno
            ' The body member names written above are those of GetLastONORequestBody; other body
            ' types spell similar fields differently, so copying code between wrappers needs the
            ' exact member names of each type.
            Dim retVal As miteNo.ServiceReference2.GetLastONOResponse = CType(Me,miteNo.ServiceReference2.ELabLibServiceSoap).GetLastONO(inValue)
            Return retVal.Body.GetLastONOResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function GetLastONOAsync(ByVal request As miteNo.ServiceReference2.GetLastONORequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference2.GetLastONOResponse) Implements miteNo.ServiceReference2.ELabLibServiceSoap.GetLastONOAsync
            Return MyBase.Channel.GetLastONOAsync(request)
        End Function
        
        ''' <summary>
        ''' Asynchronous GetLastONO; all four fields are set before the Task is obtained.
        ''' </summary>
        Public Function GetLastONOAsync(ByVal cid As String, ByVal hosnum As String, ByVal cno As String, ByVal wno As String) As System.Threading.Tasks.Task(Of miteNo.ServiceReference2.GetLastONOResponse)
            Dim inValue As miteNo.ServiceReference2.GetLastONORequest = New miteNo.ServiceReference2.GetLastONORequest()
            inValue.Body = New miteNo.ServiceReference2.GetLastONORequestBody()
            inValue.Body.cid = cid
            inValue.Body.hosnum = hosnum
            inValue.Body.cno = cno
            inValue.Body.wno = wno
            Return CType(Me,miteNo.ServiceReference2.ELabLibServiceSoap).GetLastONOAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Renamed member implementing GetLastONOParse.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function ServiceReference2_ELabLibServiceSoap_GetLastONOParse(ByVal request As miteNo.ServiceReference2.GetLastONOParseRequest) As miteNo.ServiceReference2.GetLastONOParseResponse Implements miteNo.ServiceReference2.ELabLibServiceSoap.GetLastONOParse
            Return MyBase.Channel.GetLastONOParse(request)
        End Function
        
        ''' <summary>
        ''' Sends one string in the strData field, not param, and returns GetLastONOParseResult.
        ''' </summary>
        Public Function GetLastONOParse(ByVal strData As String) As String
            Dim inValue As miteNo.ServiceReference2.GetLastONOParseRequest = New miteNo.ServiceReference2.GetLastONOParseRequest()
            inValue.Body = New miteNo.ServiceReference2.GetLastONOParseRequestBody()
            inValue.Body.strData = strData
            Dim retVal As miteNo.ServiceReference2.GetLastONOParseResponse = CType(Me,miteNo.ServiceReference2.ELabLibServiceSoap).GetLastONOParse(inValue)
            Return retVal.Body.GetLastONOParseResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function ServiceReference2_ELabLibServiceSoap_GetLastONOParseAsync(ByVal request As miteNo.ServiceReference2.GetLastONOParseRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference2.GetLastONOParseResponse) Implements miteNo.ServiceReference2.ELabLibServiceSoap.GetLastONOParseAsync
            Return MyBase.Channel.GetLastONOParseAsync(request)
        End Function
        
        ''' <summary>
        ''' Async GetLastONOParse; the response body holds GetLastONOParseResult.
        ''' </summary>
        Public Function GetLastONOParseAsync(ByVal strData As String) As System.Threading.Tasks.Task(Of miteNo.ServiceReference2.GetLastONOParseResponse)
            Dim inValue As miteNo.ServiceReference2.GetLastONOParseRequest = New miteNo.ServiceReference2.GetLastONOParseRequest()
            inValue.Body = New miteNo.ServiceReference2.GetLastONOParseRequestBody()
            inValue.Body.strData = strData
            Return CType(Me,miteNo.ServiceReference2.ELabLibServiceSoap).GetLastONOParseAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Request-level GetLastLibDate, public under its contract name.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function GetLastLibDate(ByVal request As miteNo.ServiceReference2.GetLastLibDateRequest) As miteNo.ServiceReference2.GetLastLibDateResponse Implements miteNo.ServiceReference2.ELabLibServiceSoap.GetLastLibDate
            Return MyBase.Channel.GetLastLibDate(request)
        End Function
        
        ''' <summary>
        ''' Sends an empty body and returns GetLastLibDateResult as a string. No date parsing
        ''' happens here, so callers that compare dates must convert the text in whatever format the
        ''' service uses.
        ''' </summary>
        Public Function GetLastLibDate() As String
            Dim inValue As miteNo.ServiceReference2.GetLastLibDateRequest = New miteNo.ServiceReference2.GetLastLibDateRequest()
            inValue.Body = New miteNo.ServiceReference2.GetLastLibDateRequestBody()
            Dim retVal As miteNo.ServiceReference2.GetLastLibDateResponse = CType(Me,miteNo.ServiceReference2.ELabLibServiceSoap).GetLastLibDate(inValue)
            Return retVal.Body.GetLastLibDateResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function GetLastLibDateAsync(ByVal request As miteNo.ServiceReference2.GetLastLibDateRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference2.GetLastLibDateResponse) Implements miteNo.ServiceReference2.ELabLibServiceSoap.GetLastLibDateAsync
            Return MyBase.Channel.GetLastLibDateAsync(request)
        End Function
        
        ''' <summary>
        ''' Async form returning Task(Of GetLastLibDateResponse).
        ''' </summary>
        Public Function GetLastLibDateAsync() As System.Threading.Tasks.Task(Of miteNo.ServiceReference2.GetLastLibDateResponse)
            Dim inValue As miteNo.ServiceReference2.GetLastLibDateRequest = New miteNo.ServiceReference2.GetLastLibDateRequest()
            inValue.Body = New miteNo.ServiceReference2.GetLastLibDateRequestBody()
            Return CType(Me,miteNo.ServiceReference2.ELabLibServiceSoap).GetLastLibDateAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Renamed interface member for HRequestServerSend, forwarding the caller's request to the
        ''' channel.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function ServiceReference2_ELabLibServiceSoap_HRequestServerSend(ByVal request As miteNo.ServiceReference2.HRequestServerSendRequest) As miteNo.ServiceReference2.HRequestServerSendResponse Implements miteNo.ServiceReference2.ELabLibServiceSoap.HRequestServerSend
            Return MyBase.Channel.HRequestServerSend(request)
        End Function
        
        ''' <summary>
        ''' Sends requestXml and returns an Integer, unlike the string-returning operations above.
        ''' The text is not parsed or checked as XML on this side, and the integer is returned
        ''' without interpretation, so its meaning is set by the service.
        ''' </summary>
        Public Function HRequestServerSend(ByVal requestXml As String) As Integer
            Dim inValue As miteNo.ServiceReference2.HRequestServerSendRequest = New miteNo.ServiceReference2.HRequestServerSendRequest()
            inValue.Body = New miteNo.ServiceReference2.HRequestServerSendRequestBody()
            inValue.Body.requestXml = requestXml
            Dim retVal As miteNo.ServiceReference2.HRequestServerSendResponse = CType(Me,miteNo.ServiceReference2.ELabLibServiceSoap).HRequestServerSend(inValue)
            ' The integer comes straight from HRequestServerSendResult; a missing reply body
            ' throws NullReferenceException here instead of producing a default of zero.
            Return retVal.Body.HRequestServerSendResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function ServiceReference2_ELabLibServiceSoap_HRequestServerSendAsync(ByVal request As miteNo.ServiceReference2.HRequestServerSendRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference2.HRequestServerSendResponse) Implements miteNo.ServiceReference2.ELabLibServiceSoap.HRequestServerSendAsync
            Return MyBase.Channel.HRequestServerSendAsync(request)
        End Function
        
        ''' <summary>
        ''' Async form; the Task yields the response object, and the integer result sits at
        ''' Body.HRequestServerSendResult.
        ''' </summary>
        Public Function HRequestServerSendAsync(ByVal requestXml As String) As System.Threading.Tasks.Task(Of miteNo.ServiceReference2.HRequestServerSendResponse)
            Dim inValue As miteNo.ServiceReference2.HRequestServerSendRequest = New miteNo.ServiceReference2.HRequestServerSendRequest()
            inValue.Body = New miteNo.ServiceReference2.HRequestServerSendRequestBody()
            inValue.Body.requestXml = requestXml
            Return CType(Me,miteNo.ServiceReference2.ELabLibServiceSoap).HRequestServerSendAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Renamed member implementing HRequestServerSendParse.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function ServiceReference2_ELabLibServiceSoap_HRequestServerSendParse(ByVal request As miteNo.ServiceReference2.HRequestServerSendParseRequest) As miteNo.ServiceReference2.HRequestServerSendParseResponse Implements miteNo.ServiceReference2.ELabLibServiceSoap.HRequestServerSendParse
            Return MyBase.Channel.HRequestServerSendParse(request)
        End Function
        
        ''' <summary>
        ''' String-in, string-out counterpart of HRequestServerSend. Its input field is requestStr
        ''' and its result is text rather than an integer.
        ''' </summary>
        Public Function HRequestServerSendParse(ByVal requestStr As String) As String
            Dim inValue As miteNo.ServiceReference2.HRequestServerSendParseRequest = New miteNo.ServiceReference2.HRequestServerSendParseRequest()
            inValue.Body = New miteNo.ServiceReference2.HRequestServerSendParseRequestBody()
            inValue.Body.requestStr = requestStr
            Dim retVal As miteNo.ServiceReference2.HRequestServerSendParseResponse = CType(Me,miteNo.ServiceReference2.ELabLibServiceSoap).HRequestServerSendParse(inValue)
            Return retVal.Body.HRequestServerSendParseResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function ServiceReference2_ELabLibServiceSoap_HRequestServerSendParseAsync(ByVal request As miteNo.ServiceReference2.HRequestServerSendParseRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference2.HRequestServerSendParseResponse) Implements miteNo.ServiceReference2.ELabLibServiceSoap.HRequestServerSendParseAsync
            Return MyBase.Channel.HRequestServerSendParseAsync(request)
        End Function
        
        ''' <summary>
        ''' Async HRequestServerSendParse returning the whole response.
        ''' </summary>
        Public Function HRequestServerSendParseAsync(ByVal requestStr As String) As System.Threading.Tasks.Task(Of miteNo.ServiceReference2.HRequestServerSendParseResponse)
            Dim inValue As miteNo.ServiceReference2.HRequestServerSendParseRequest = New miteNo.ServiceReference2.HRequestServerSendParseRequest()
            inValue.Body = New miteNo.ServiceReference2.HRequestServerSendParseRequestBody()
            inValue.Body.requestStr = requestStr
            Return CType(Me,miteNo.ServiceReference2.ELabLibServiceSoap).HRequestServerSendParseAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Request-level HRequestCancel, overloaded with the five-string wrapper.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function HRequestCancel(ByVal request As miteNo.ServiceReference2.HRequestCancelRequest) As miteNo.ServiceReference2.HRequestCancelResponse Implements miteNo.ServiceReference2.ELabLibServiceSoap.HRequestCancel
            Return MyBase.Channel.HRequestCancel(request)
        End Function
        
        ''' <summary>
        ''' Copies cId, hosNum, cNo, wNo and oNo into the body and returns the Integer
        ''' HRequestCancelResult. Visual Basic is case-insensitive, so these parameter spellings do
        ''' not clash with similarly named members elsewhere in the class.
        ''' </summary>
        Public Function HRequestCancel(ByVal cId As String, ByVal hosNum As String, ByVal cNo As String, ByVal wNo As String, ByVal oNo As String) As Integer
            Dim inValue As miteNo.ServiceReference2.HRequestCancelRequest = New miteNo.ServiceReference2.HRequestCancelRequest()
            inValue.Body = New miteNo.ServiceReference2.HRequestCancelRequestBody()
            inValue.Body.cId = cId
            inValue.Body.hosNum = hosNum
            inValue.Body.cNo = cNo
            inValue.Body.wNo = wNo
            inValue.Body.oNo = oNo
            ' One message carries all five values; there is no partial send if some of them are
            ' Nothing.
            Dim retVal As miteNo.ServiceReference2.HRequestCancelResponse = CType(Me,miteNo.ServiceReference2.ELabLibServiceSoap).HRequestCancel(inValue)
            Return retVal.Body.HRequestCancelResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function HRequestCancelAsync(ByVal request As miteNo.ServiceReference2.HRequestCancelRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference2.HRequestCancelResponse) Implements miteNo.ServiceReference2.ELabLibServiceSoap.HRequestCancelAsync
            Return MyBase.Channel.HRequestCancelAsync(request)
        End Function
        
        ''' <summary>
        ''' Async cancel with the same five fields; the caller unwraps the integer from the response
        ''' body.
        ''' </summary>
        Public Function HRequestCancelAsync(ByVal cId As String, ByVal hosNum As String, ByVal cNo As String, ByVal wNo As String, ByVal oNo As String) As System.Threading.Tasks.Task(Of miteNo.ServiceReference2.HRequestCancelResponse)
            Dim inValue As miteNo.ServiceReference2.HRequestCancelRequest = New miteNo.ServiceReference2.HRequestCancelRequest()
            inValue.Body = New miteNo.ServiceReference2.HRequestCancelRequestBody()
            inValue.Body.cId = cId
            inValue.Body.hosNum = hosNum
            inValue.Body.cNo = cNo
            inValue.Body.wNo = wNo
            inValue.Body.oNo = oNo
            Return CType(Me,miteNo.ServiceReference2.ELabLibServiceSoap).HRequestCancelAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Renamed member implementing HRequestCancelParse.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function ServiceReference2_ELabLibServiceSoap_HRequestCancelParse(ByVal request As miteNo.ServiceReference2.HRequestCancelParseRequest) As miteNo.ServiceReference2.HRequestCancelParseResponse Implements miteNo.ServiceReference2.ELabLibServiceSoap.HRequestCancelParse
            Return MyBase.Channel.HRequestCancelParse(request)
        End Function
        
        ''' <summary>
        ''' Sends strData and returns HRequestCancelParseResult as text.
        ''' </summary>
        Public Function HRequestCancelParse(ByVal strData As String) As String
            Dim inValue As miteNo.ServiceReference2.HRequestCancelParseRequest = New miteNo.ServiceReference2.HRequestCancelParseRequest()
            inValue.Body = New miteNo.ServiceReference2.HRequestCancelParseRequestBody()
            inValue.Body.strData = strData
            Dim retVal As miteNo.ServiceReference2.HRequestCancelParseResponse = CType(Me,miteNo.ServiceReference2.ELabLibServiceSoap).HRequestCancelParse(inValue)
            Return retVal.Body.HRequestCancelParseResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function ServiceReference2_ELabLibServiceSoap_HRequestCancelParseAsync(ByVal request As miteNo.ServiceReference2.HRequestCancelParseRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference2.HRequestCancelParseResponse) Implements miteNo.ServiceReference2.ELabLibServiceSoap.HRequestCancelParseAsync
            Return MyBase.Channel.HRequestCancelParseAsync(request)
        End Function
        
        ''' <summary>
        ''' Async HRequestCancelParse returning the response Task.
        ''' </summary>
        Public Function HRequestCancelParseAsync(ByVal strData As String) As System.Threading.Tasks.Task(Of miteNo.ServiceReference2.HRequestCancelParseResponse)
            Dim inValue As miteNo.ServiceReference2.HRequestCancelParseRequest = New miteNo.ServiceReference2.HRequestCancelParseRequest()
            inValue.Body = New miteNo.ServiceReference2.HRequestCancelParseRequestBody()
            inValue.Body.strData = strData
            Return CType(Me,miteNo.ServiceReference2.ELabLibServiceSoap).HRequestCancelParseAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Request-level SRequestCancelServerReceive, public under its contract name.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function SRequestCancelServerReceive(ByVal request As miteNo.ServiceReference2.SRequestCancelServerReceiveRequest) As miteNo.ServiceReference2.SRequestCancelServerReceiveResponse Implements miteNo.ServiceReference2.ELabLibServiceSoap.SRequestCancelServerReceive
            Return MyBase.Channel.SRequestCancelServerReceive(request)
        End Function
        
        ''' <summary>
        ''' Sends sCid plus the date1 and date2 strings and returns
        ''' SRequestCancelServerReceiveResult. The dates travel as text; this client neither parses
        ''' them nor checks that date1 precedes date2.
        ''' </summary>
        Public Function SRequestCancelServerReceive(ByVal sCid As String, ByVal date1 As String, ByVal date2 As String) As String
            Dim inValue As miteNo.ServiceReference2.SRequestCancelServerReceiveRequest = New miteNo.ServiceReference2.SRequestCancelServerReceiveRequest()
            inValue.Body = New miteNo.ServiceReference2.SRequestCancelServerReceiveRequestBody()
            inValue.Body.sCid = sCid
            inValue.Body.date1 = date1
            inValue.Body.date2 = date2
            Dim retVal As miteNo.ServiceReference2.SRequestCancelServerReceiveResponse = CType(Me,miteNo.ServiceReference2.ELabLibServiceSoap).SRequestCancelServerReceive(inValue)
            Return retVal.Body.SRequestCancelServerReceiveResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function SRequestCancelServerReceiveAsync(ByVal request As miteNo.ServiceReference2.SRequestCancelServerReceiveRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference2.SRequestCancelServerReceiveResponse) Implements miteNo.ServiceReference2.ELabLibServiceSoap.SRequestCancelServerReceiveAsync
            Return MyBase.Channel.SRequestCancelServerReceiveAsync(request)
        End Function
        
        ''' <summary>
        ''' Async form with the same three fields.
        ''' </summary>
        Public Function SRequestCancelServerReceiveAsync(ByVal sCid As String, ByVal date1 As String, ByVal date2 As String) As System.Threading.Tasks.Task(Of miteNo.ServiceReference2.SRequestCancelServerReceiveResponse)
            Dim inValue As miteNo.ServiceReference2.SRequestCancelServerReceiveRequest = New miteNo.ServiceReference2.SRequestCancelServerReceiveRequest()
            inValue.Body = New miteNo.ServiceReference2.SRequestCancelServerReceiveRequestBody()
            inValue.Body.sCid = sCid
            inValue.Body.date1 = date1
            inValue.Body.date2 = date2
            Return CType(Me,miteNo.ServiceReference2.ELabLibServiceSoap).SRequestCancelServerReceiveAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Request-level SRequestServerReceive, overloaded with the four-string wrapper.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function SRequestServerReceive(ByVal request As miteNo.ServiceReference2.SRequestServerReceiveRequest) As miteNo.ServiceReference2.SRequestServerReceiveResponse Implements miteNo.ServiceReference2.ELabLibServiceSoap.SRequestServerReceive
            Return MyBase.Channel.SRequestServerReceive(request)
        End Function
        
        ''' <summary>
        ''' Adds a status string to the sCid and date range of the cancel variant above and returns
        ''' SRequestServerReceiveResult. Every value is passed through unchanged.
        ''' </summary>
        Public Function SRequestServerReceive(ByVal sCid As String, ByVal date1 As String, ByVal date2 As String, ByVal status As String) As String
            Dim inValue As miteNo.ServiceReference2.SRequestServerReceiveRequest = New miteNo.ServiceReference2.SRequestServerReceiveRequest()
            inValue.Body = New miteNo.ServiceReference2.SRequestServerReceiveRequestBody()
            inValue.Body.sCid = sCid
            inValue.Body.date1 = date1
            inValue.Body.date2 = date2
            inValue.Body.status = status
            Dim retVal As miteNo.ServiceReference2.SRequestServerReceiveResponse = CType(Me,miteNo.ServiceReference2.ELabLibServiceSoap).SRequestServerReceive(inValue)
            Return retVal.Body.SRequestServerReceiveResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function SRequestServerReceiveAsync(ByVal request As miteNo.ServiceReference2.SRequestServerReceiveRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference2.SRequestServerReceiveResponse) Implements miteNo.ServiceReference2.ELabLibServiceSoap.SRequestServerReceiveAsync
            Return MyBase.Channel.SRequestServerReceiveAsync(request)
        End Function
        
        ''' <summary>
        ''' Async SRequestServerReceive; the full response is returned in the Task.
        ''' </summary>
        Public Function SRequestServerReceiveAsync(ByVal sCid As String, ByVal date1 As String, ByVal date2 As String, ByVal status As String) As System.Threading.Tasks.Task(Of miteNo.ServiceReference2.SRequestServerReceiveResponse)
            Dim inValue As miteNo.ServiceReference2.SRequestServerReceiveRequest = New miteNo.ServiceReference2.SRequestServerReceiveRequest()
            inValue.Body = New miteNo.ServiceReference2.SRequestServerReceiveRequestBody()
            inValue.Body.sCid = sCid
            inValue.Body.date1 = date1
            inValue.Body.date2 = date2
            inValue.Body.status = status
            Return CType(Me,miteNo.ServiceReference2.ELabLibServiceSoap).SRequestServerReceiveAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Request-level SRequestServerReceiveHospital.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function SRequestServerReceiveHospital(ByVal request As miteNo.ServiceReference2.SRequestServerReceiveHospitalRequest) As miteNo.ServiceReference2.SRequestServerReceiveHospitalResponse Implements miteNo.ServiceReference2.ELabLibServiceSoap.SRequestServerReceiveHospital
            Return MyBase.Channel.SRequestServerReceiveHospital(request)
        End Function
        
        ''' <summary>
        ''' Five-string form of SRequestServerReceive that also sets sHosNum. It returns
        ''' SRequestServerReceiveHospitalResult and uses its own request type, so it cannot reuse a
        ''' body built for SRequestServerReceive.
        ''' </summary>
        Public Function SRequestServerReceiveHospital(ByVal sCid As String, ByVal sHosNum As String, ByVal date1 As String, ByVal date2 As String, ByVal status As String) As String
            Dim inValue As miteNo.ServiceReference2.SRequestServerReceiveHospitalRequest = New miteNo.ServiceReference2.SRequestServerReceiveHospitalRequest()
            inValue.Body = New miteNo.ServiceReference2.SRequestServerReceiveHospitalRequestBody()
            inValue.Body.sCid = sCid
            inValue.Body.sHosNum = sHosNum
            inValue.Body.date1 = date1
            inValue.Body.date2 = date2
            inValue.Body.status = status
            Dim retVal As miteNo.ServiceReference2.SRequestServerReceiveHospitalResponse = CType(Me,miteNo.ServiceReference2.ELabLibServiceSoap).SRequestServerReceiveHospital(inValue)
            Return retVal.Body.SRequestServerReceiveHospitalResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function SRequestServerReceiveHospitalAsync(ByVal request As miteNo.ServiceReference2.SRequestServerReceiveHospitalRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference2.SRequestServerReceiveHospitalResponse) Implements miteNo.ServiceReference2.ELabLibServiceSoap.SRequestServerReceiveHospitalAsync
            Return MyBase.Channel.SRequestServerReceiveHospitalAsync(request)
        End Function
        
        ''' <summary>
        ''' Async version; fields are assigned in the same order as the synchronous wrapper.
        ''' </summary>
        Public Function SRequestServerReceiveHospitalAsync(ByVal sCid As String, ByVal sHosNum As String, ByVal date1 As String, ByVal date2 As String, ByVal status As String) As System.Threading.Tasks.Task(Of miteNo.ServiceReference2.SRequestServerReceiveHospitalResponse)
            Dim inValue As miteNo.ServiceReference2.SRequestServerReceiveHospitalRequest = New miteNo.ServiceReference2.SRequestServerReceiveHospitalRequest()
            inValue.Body = New miteNo.ServiceReference2.SRequestServerReceiveHospitalRequestBody()
            inValue.Body.sCid = sCid
            inValue.Body.sHosNum = sHosNum
            inValue.Body.date1 = date1
            inValue.Body.date2 = date2
            inValue.Body.status = status
            Return CType(Me,miteNo.ServiceReference2.ELabLibServiceSoap).SRequestServerReceiveHospitalAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Request-level HResultServerReceive.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function HResultServerReceive(ByVal request As miteNo.ServiceReference2.HResultServerReceiveRequest) As miteNo.ServiceReference2.HResultServerReceiveResponse Implements miteNo.ServiceReference2.ELabLibServiceSoap.HResultServerReceive
            Return MyBase.Channel.HResultServerReceive(request)
        End Function
        
        ''' <summary>
        ''' Sends hosNum, date1, date2 and status and returns HResultServerReceiveResult. No sCid is
        ''' sent, unlike the S-prefixed receive operations.
        ''' </summary>
        Public Function HResultServerReceive(ByVal hosNum As String, ByVal date1 As String, ByVal date2 As String, ByVal status As String) As String
            Dim inValue As miteNo.ServiceReference2.HResultServerReceiveRequest = New miteNo.ServiceReference2.HResultServerReceiveRequest()
            inValue.Body = New miteNo.ServiceReference2.HResultServerReceiveRequestBody()
            inValue.Body.hosNum = hosNum
            inValue.Body.date1 = date1
            inValue.Body.date2 = date2
            inValue.Body.status = status
            Dim retVal As miteNo.ServiceReference2.HResultServerReceiveResponse = CType(Me,miteNo.ServiceReference2.ELabLibServiceSoap).HResultServerReceive(inValue)
            Return retVal.Body.HResultServerReceiveResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function HResultServerReceiveAsync(ByVal request As miteNo.ServiceReference2.HResultServerReceiveRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference2.HResultServerReceiveResponse) Implements miteNo.ServiceReference2.ELabLibServiceSoap.HResultServerReceiveAsync
            Return MyBase.Channel.HResultServerReceiveAsync(request)
        End Function
        
        ''' <summary>
        ''' Async HResultServerReceive returning the whole response object.
        ''' </summary>
        Public Function HResultServerReceiveAsync(ByVal hosNum As String, ByVal date1 As String, ByVal date2 As String, ByVal status As String) As System.Threading.Tasks.Task(Of miteNo.ServiceReference2.HResultServerReceiveResponse)
            Dim inValue As miteNo.ServiceReference2.HResultServerReceiveRequest = New miteNo.ServiceReference2.HResultServerReceiveRequest()
            inValue.Body = New miteNo.ServiceReference2.HResultServerReceiveRequestBody()
            inValue.Body.hosNum = hosNum
            inValue.Body.date1 = date1
            inValue.Body.date2 = date2
            inValue.Body.status = status
            Return CType(Me,miteNo.ServiceReference2.ELabLibServiceSoap).HResultServerReceiveAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Request-level HResultServerReceiveParse, public under its contract name.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function HResultServerReceiveParse(ByVal request As miteNo.ServiceReference2.HResultServerReceiveParseRequest) As miteNo.ServiceReference2.HResultServerReceiveParseResponse Implements miteNo.ServiceReference2.ELabLibServiceSoap.HResultServerReceiveParse
            Return MyBase.Channel.HResultServerReceiveParse(request)
        End Function
        
        ''' <summary>
        ''' Takes the same four inputs as HResultServerReceive but targets the Parse operation and
        ''' returns HResultServerReceiveParseResult. Both calls cost a full round trip each; neither
        ''' reuses the other's reply.
        ''' </summary>
        Public Function HResultServerReceiveParse(ByVal hosNum As String, ByVal date1 As String, ByVal date2 As String, ByVal status As String) As String
            Dim inValue As miteNo.ServiceReference2.HResultServerReceiveParseRequest = New miteNo.ServiceReference2.HResultServerReceiveParseRequest()
            inValue.Body = New miteNo.ServiceReference2.HResultServerReceiveParseRequestBody()
            inValue.Body.hosNum = hosNum
            inValue.Body.date1 = date1
            inValue.Body.date2 = date2
            inValue.Body.status = status
            Dim retVal As miteNo.ServiceReference2.HResultServerReceiveParseResponse = CType(Me,miteNo.ServiceReference2.ELabLibServiceSoap).HResultServerReceiveParse(inValue)
            Return retVal.Body.HResultServerReceiveParseResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function HResultServerReceiveParseAsync(ByVal request As miteNo.ServiceReference2.HResultServerReceiveParseRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference2.HResultServerReceiveParseResponse) Implements miteNo.ServiceReference2.ELabLibServiceSoap.HResultServerReceiveParseAsync
            Return MyBase.Channel.HResultServerReceiveParseAsync(request)
        End Function
        
        ''' <summary>
        ''' Async Parse variant with identical field assignments.
        ''' </summary>
        Public Function HResultServerReceiveParseAsync(ByVal hosNum As String, ByVal date1 As String, ByVal date2 As String, ByVal status As String) As System.Threading.Tasks.Task(Of miteNo.ServiceReference2.HResultServerReceiveParseResponse)
            Dim inValue As miteNo.ServiceReference2.HResultServerReceiveParseRequest = New miteNo.ServiceReference2.HResultServerReceiveParseRequest()
            inValue.Body = New miteNo.ServiceReference2.HResultServerReceiveParseRequestBody()
            inValue.Body.hosNum = hosNum
            inValue.Body.date1 = date1
            inValue.Body.date2 = date2
            inValue.Body.status = status
            Return CType(Me,miteNo.ServiceReference2.ELabLibServiceSoap).HResultServerReceiveParseAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Request-level HResultServerReceivePatient.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function HResultServerReceivePatient(ByVal request As miteNo.ServiceReference2.HResultServerReceivePatientRequest) As miteNo.ServiceReference2.HResultServerReceivePatientResponse Implements miteNo.ServiceReference2.ELabLibServiceSoap.HResultServerReceivePatient
            Return MyBase.Channel.HResultServerReceivePatient(request)
        End Function
        
        ''' <summary>
        ''' Sends hosNum, Cno and Wno and returns HResultServerReceivePatientResult. On the left of
        ''' each assignment the names refer to body members and on the right to parameters; Visual
        ''' Basic resolves them by the qualifier, not by case.
        ''' </summary>
        Public Function HResultServerReceivePatient(ByVal hosNum As String, ByVal Cno As String, ByVal Wno As String) As String
            Dim inValue As miteNo.ServiceReference2.HResultServerReceivePatientRequest = New miteNo.ServiceReference2.HResultServerReceivePatientRequest()
            inValue.Body = New miteNo.ServiceReference2.HResultServerReceivePatientRequestBody()
            inValue.Body.hosNum = hosNum
            inValue.Body.Cno = Cno
            inValue.Body.Wno = Wno
            Dim retVal As miteNo.ServiceReference2.HResultServerReceivePatientResponse = CType(Me,miteNo.ServiceReference2.ELabLibServiceSoap).HResultServerReceivePatient(inValue)
            Return retVal.Body.HResultServerReceivePatientResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function HResultServerReceivePatientAsync(ByVal request As miteNo.ServiceReference2.HResultServerReceivePatientRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference2.HResultServerReceivePatientResponse) Implements miteNo.ServiceReference2.ELabLibServiceSoap.HResultServerReceivePatientAsync
            Return MyBase.Channel.HResultServerReceivePatientAsync(request)
        End Function
        
        ''' <summary>
        ''' Async form; the caller reads Body.HResultServerReceivePatientResult after completion.
        ''' </summary>
        Public Function HResultServerReceivePatientAsync(ByVal hosNum As String, ByVal Cno As String, ByVal Wno As String) As System.Threading.Tasks.Task(Of miteNo.ServiceReference2.HResultServerReceivePatientResponse)
            Dim inValue As miteNo.ServiceReference2.HResultServerReceivePatientRequest = New miteNo.ServiceReference2.HResultServerReceivePatientRequest()
            inValue.Body = New miteNo.ServiceReference2.HResultServerReceivePatientRequestBody()
            inValue.Body.hosNum = hosNum
            inValue.Body.Cno = Cno
            inValue.Body.Wno = Wno
            Return CType(Me,miteNo.ServiceReference2.ELabLibServiceSoap).HResultServerReceivePatientAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Request-level HResultServerReceivePatientParse.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function HResultServerReceivePatientParse(ByVal request As miteNo.ServiceReference2.HResultServerReceivePatientParseRequest) As miteNo.ServiceReference2.HResultServerReceivePatientParseResponse Implements miteNo.ServiceReference2.ELabLibServiceSoap.HResultServerReceivePatientParse
            Return MyBase.Channel.HResultServerReceivePatientParse(request)
        End Function
        
        ''' <summary>
        ''' Same three inputs as HResultServerReceivePatient but returns the Parse operation's
        ''' HResultServerReceivePatientParseResult.
        ''' </summary>
        Public Function HResultServerReceivePatientParse(ByVal hosNum As String, ByVal Cno As String, ByVal Wno As String) As String
            Dim inValue As miteNo.ServiceReference2.HResultServerReceivePatientParseRequest = New miteNo.ServiceReference2.HResultServerReceivePatientParseRequest()
            inValue.Body = New miteNo.ServiceReference2.HResultServerReceivePatientParseRequestBody()
            inValue.Body.hosNum = hosNum
            inValue.Body.Cno = Cno
            inValue.Body.Wno = Wno
            Dim retVal As miteNo.ServiceReference2.HResultServerReceivePatientParseResponse = CType(Me,miteNo.ServiceReference2.ELabLibServiceSoap).HResultServerReceivePatientParse(inValue)
            Return retVal.Body.HResultServerReceivePatientParseResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function HResultServerReceivePatientParseAsync(ByVal request As miteNo.ServiceReference2.HResultServerReceivePatientParseRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference2.HResultServerReceivePatientParseResponse) Implements miteNo.ServiceReference2.ELabLibServiceSoap.HResultServerReceivePatientParseAsync
            Return MyBase.Channel.HResultServerReceivePatientParseAsync(request)
        End Function
        
        ''' <summary>
        ''' Async HResultServerReceivePatientParse.
        ''' </summary>
        Public Function HResultServerReceivePatientParseAsync(ByVal hosNum As String, ByVal Cno As String, ByVal Wno As String) As System.Threading.Tasks.Task(Of miteNo.ServiceReference2.HResultServerReceivePatientParseResponse)
            Dim inValue As miteNo.ServiceReference2.HResultServerReceivePatientParseRequest = New miteNo.ServiceReference2.HResultServerReceivePatientParseRequest()
            inValue.Body = New miteNo.ServiceReference2.HResultServerReceivePatientParseRequestBody()
            inValue.Body.hosNum = hosNum
            inValue.Body.Cno = Cno
            inValue.Body.Wno = Wno
            Return CType(Me,miteNo.ServiceReference2.ELabLibServiceSoap).HResultServerReceivePatientParseAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Renamed member implementing HResultServerUpdate.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function ServiceReference2_ELabLibServiceSoap_HResultServerUpdate(ByVal request As miteNo.ServiceReference2.HResultServerUpdateRequest) As miteNo.ServiceReference2.HResultServerUpdateResponse Implements miteNo.ServiceReference2.ELabLibServiceSoap.HResultServerUpdate
            Return MyBase.Channel.HResultServerUpdate(request)
        End Function
        
        ''' <summary>
        ''' Sends requestXml and returns the Integer HResultServerUpdateResult, following the same
        ''' shape as HRequestServerSend with different message types.
        ''' </summary>
        Public Function HResultServerUpdate(ByVal requestXml As String) As Integer
            Dim inValue As miteNo.ServiceReference2.HResultServerUpdateRequest = New miteNo.ServiceReference2.HResultServerUpdateRequest()
            inValue.Body = New miteNo.ServiceReference2.HResultServerUpdateRequestBody()
            inValue.Body.requestXml = requestXml
            Dim retVal As miteNo.ServiceReference2.HResultServerUpdateResponse = CType(Me,miteNo.ServiceReference2.ELabLibServiceSoap).HResultServerUpdate(inValue)
            Return retVal.Body.HResultServerUpdateResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function ServiceReference2_ELabLibServiceSoap_HResultServerUpdateAsync(ByVal request As miteNo.ServiceReference2.HResultServerUpdateRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference2.HResultServerUpdateResponse) Implements miteNo.ServiceReference2.ELabLibServiceSoap.HResultServerUpdateAsync
            Return MyBase.Channel.HResultServerUpdateAsync(request)
        End Function
        
        ''' <summary>
        ''' Async HResultServerUpdate; the integer result stays inside the response body.
        ''' </summary>
        Public Function HResultServerUpdateAsync(ByVal requestXml As String) As System.Threading.Tasks.Task(Of miteNo.ServiceReference2.HResultServerUpdateResponse)
            Dim inValue As miteNo.ServiceReference2.HResultServerUpdateRequest = New miteNo.ServiceReference2.HResultServerUpdateRequest()
            inValue.Body = New miteNo.ServiceReference2.HResultServerUpdateRequestBody()
            inValue.Body.requestXml = requestXml
            Return CType(Me,miteNo.ServiceReference2.ELabLibServiceSoap).HResultServerUpdateAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Renamed member implementing HResultServerUpdateParse.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function ServiceReference2_ELabLibServiceSoap_HResultServerUpdateParse(ByVal request As miteNo.ServiceReference2.HResultServerUpdateParseRequest) As miteNo.ServiceReference2.HResultServerUpdateParseResponse Implements miteNo.ServiceReference2.ELabLibServiceSoap.HResultServerUpdateParse
            Return MyBase.Channel.HResultServerUpdateParse(request)
        End Function
        
        ''' <summary>
        ''' Sends requestStr and returns HResultServerUpdateParseResult as a string.
        ''' </summary>
        Public Function HResultServerUpdateParse(ByVal requestStr As String) As String
            Dim inValue As miteNo.ServiceReference2.HResultServerUpdateParseRequest = New miteNo.ServiceReference2.HResultServerUpdateParseRequest()
            inValue.Body = New miteNo.ServiceReference2.HResultServerUpdateParseRequestBody()
            inValue.Body.requestStr = requestStr
            Dim retVal As miteNo.ServiceReference2.HResultServerUpdateParseResponse = CType(Me,miteNo.ServiceReference2.ELabLibServiceSoap).HResultServerUpdateParse(inValue)
            Return retVal.Body.HResultServerUpdateParseResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function ServiceReference2_ELabLibServiceSoap_HResultServerUpdateParseAsync(ByVal request As miteNo.ServiceReference2.HResultServerUpdateParseRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference2.HResultServerUpdateParseResponse) Implements miteNo.ServiceReference2.ELabLibServiceSoap.HResultServerUpdateParseAsync
            Return MyBase.Channel.HResultServerUpdateParseAsync(request)
        End Function
        
        ''' <summary>
        ''' Async HResultServerUpdateParse.
        ''' </summary>
        Public Function HResultServerUpdateParseAsync(ByVal requestStr As String) As System.Threading.Tasks.Task(Of miteNo.ServiceReference2.HResultServerUpdateParseResponse)
            Dim inValue As miteNo.ServiceReference2.HResultServerUpdateParseRequest = New miteNo.ServiceReference2.HResultServerUpdateParseRequest()
            inValue.Body = New miteNo.ServiceReference2.HResultServerUpdateParseRequestBody()
            inValue.Body.requestStr = requestStr
            Return CType(Me,miteNo.ServiceReference2.ELabLibServiceSoap).HResultServerUpdateParseAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Renamed member implementing SResultServerSend.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function ServiceReference2_ELabLibServiceSoap_SResultServerSend(ByVal request As miteNo.ServiceReference2.SResultServerSendRequest) As miteNo.ServiceReference2.SResultServerSendResponse Implements miteNo.ServiceReference2.ELabLibServiceSoap.SResultServerSend
            Return MyBase.Channel.SResultServerSend(request)
        End Function
        
        ''' <summary>
        ''' Sends resultXml, not requestXml, and returns the Integer SResultServerSendResult. The
        ''' text is not checked as XML on this side.
        ''' </summary>
        Public Function SResultServerSend(ByVal resultXml As String) As Integer
            Dim inValue As miteNo.ServiceReference2.SResultServerSendRequest = New miteNo.ServiceReference2.SResultServerSendRequest()
            inValue.Body = New miteNo.ServiceReference2.SResultServerSendRequestBody()
            inValue.Body.resultXml = resultXml
            Dim retVal As miteNo.ServiceReference2.SResultServerSendResponse = CType(Me,miteNo.ServiceReference2.ELabLibServiceSoap).SResultServerSend(inValue)
            Return retVal.Body.SResultServerSendResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function ServiceReference2_ELabLibServiceSoap_SResultServerSendAsync(ByVal request As miteNo.ServiceReference2.SResultServerSendRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference2.SResultServerSendResponse) Implements miteNo.ServiceReference2.ELabLibServiceSoap.SResultServerSendAsync
            Return MyBase.Channel.SResultServerSendAsync(request)
        End Function
        
        ''' <summary>
        ''' Async SResultServerSend; callers unwrap Body.SResultServerSendResult.
        ''' </summary>
        Public Function SResultServerSendAsync(ByVal resultXml As String) As System.Threading.Tasks.Task(Of miteNo.ServiceReference2.SResultServerSendResponse)
            Dim inValue As miteNo.ServiceReference2.SResultServerSendRequest = New miteNo.ServiceReference2.SResultServerSendRequest()
            inValue.Body = New miteNo.ServiceReference2.SResultServerSendRequestBody()
            inValue.Body.resultXml = resultXml
            Return CType(Me,miteNo.ServiceReference2.ELabLibServiceSoap).SResultServerSendAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Renamed member implementing HLabLibMapServerSend.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function ServiceReference2_ELabLibServiceSoap_HLabLibMapServerSend(ByVal request As miteNo.ServiceReference2.HLabLibMapServerSendRequest) As miteNo.ServiceReference2.HLabLibMapServerSendResponse Implements miteNo.ServiceReference2.ELabLibServiceSoap.HLabLibMapServerSend
            Return MyBase.Channel.HLabLibMapServerSend(request)
        End Function
        
        ''' <summary>
        ''' Sends requestXml and returns the Integer HLabLibMapServerSendResult, which is passed
        ''' back without interpretation.
        ''' </summary>
        Public Function HLabLibMapServerSend(ByVal requestXml As String) As Integer
            Dim inValue As miteNo.ServiceReference2.HLabLibMapServerSendRequest = New miteNo.ServiceReference2.HLabLibMapServerSendRequest()
            inValue.Body = New miteNo.ServiceReference2.HLabLibMapServerSendRequestBody()
            inValue.Body.requestXml = requestXml
            Dim retVal As miteNo.ServiceReference2.HLabLibMapServerSendResponse = CType(Me,miteNo.ServiceReference2.ELabLibServiceSoap).HLabLibMapServerSend(inValue)
            Return retVal.Body.HLabLibMapServerSendResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function ServiceReference2_ELabLibServiceSoap_HLabLibMapServerSendAsync(ByVal request As miteNo.ServiceReference2.HLabLibMapServerSendRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference2.HLabLibMapServerSendResponse) Implements miteNo.ServiceReference2.ELabLibServiceSoap.HLabLibMapServerSendAsync
            Return MyBase.Channel.HLabLibMapServerSendAsync(request)
        End Function
        
        ''' <summary>
        ''' Async HLabLibMapServerSend returning the response Task.
        ''' </summary>
        Public Function HLabLibMapServerSendAsync(ByVal requestXml As String) As System.Threading.Tasks.Task(Of miteNo.ServiceReference2.HLabLibMapServerSendResponse)
            Dim inValue As miteNo.ServiceReference2.HLabLibMapServerSendRequest = New miteNo.ServiceReference2.HLabLibMapServerSendRequest()
            inValue.Body = New miteNo.ServiceReference2.HLabLibMapServerSendRequestBody()
            inValue.Body.requestXml = requestXml
            Return CType(Me,miteNo.ServiceReference2.ELabLibServiceSoap).HLabLibMapServerSendAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Renamed member implementing HLabLibMapServerSendParse.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function ServiceReference2_ELabLibServiceSoap_HLabLibMapServerSendParse(ByVal request As miteNo.ServiceReference2.HLabLibMapServerSendParseRequest) As miteNo.ServiceReference2.HLabLibMapServerSendParseResponse Implements miteNo.ServiceReference2.ELabLibServiceSoap.HLabLibMapServerSendParse
            Return MyBase.Channel.HLabLibMapServerSendParse(request)
        End Function
        
        ''' <summary>
        ''' Sends requestStr and returns HLabLibMapServerSendParseResult as text.
        ''' </summary>
        Public Function HLabLibMapServerSendParse(ByVal requestStr As String) As String
            Dim inValue As miteNo.ServiceReference2.HLabLibMapServerSendParseRequest = New miteNo.ServiceReference2.HLabLibMapServerSendParseRequest()
            inValue.Body = New miteNo.ServiceReference2.HLabLibMapServerSendParseRequestBody()
            inValue.Body.requestStr = requestStr
            Dim retVal As miteNo.ServiceReference2.HLabLibMapServerSendParseResponse = CType(Me,miteNo.ServiceReference2.ELabLibServiceSoap).HLabLibMapServerSendParse(inValue)
            Return retVal.Body.HLabLibMapServerSendParseResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function ServiceReference2_ELabLibServiceSoap_HLabLibMapServerSendParseAsync(ByVal request As miteNo.ServiceReference2.HLabLibMapServerSendParseRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference2.HLabLibMapServerSendParseResponse) Implements miteNo.ServiceReference2.ELabLibServiceSoap.HLabLibMapServerSendParseAsync
            Return MyBase.Channel.HLabLibMapServerSendParseAsync(request)
        End Function
        
        ''' <summary>
        ''' Async HLabLibMapServerSendParse.
        ''' </summary>
        Public Function HLabLibMapServerSendParseAsync(ByVal requestStr As String) As System.Threading.Tasks.Task(Of miteNo.ServiceReference2.HLabLibMapServerSendParseResponse)
            Dim inValue As miteNo.ServiceReference2.HLabLibMapServerSendParseRequest = New miteNo.ServiceReference2.HLabLibMapServerSendParseRequest()
            inValue.Body = New miteNo.ServiceReference2.HLabLibMapServerSendParseRequestBody()
            inValue.Body.requestStr = requestStr
            Return CType(Me,miteNo.ServiceReference2.ELabLibServiceSoap).HLabLibMapServerSendParseAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Renamed member implementing SLabLibMapServerReceive.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function ServiceReference2_ELabLibServiceSoap_SLabLibMapServerReceive(ByVal request As miteNo.ServiceReference2.SLabLibMapServerReceiveRequest) As miteNo.ServiceReference2.SLabLibMapServerReceiveResponse Implements miteNo.ServiceReference2.ELabLibServiceSoap.SLabLibMapServerReceive
            Return MyBase.Channel.SLabLibMapServerReceive(request)
        End Function
        
        ''' <summary>
        ''' Sends only sCid, with no date range or status, and returns
        ''' SLabLibMapServerReceiveResult.
        ''' </summary>
        Public Function SLabLibMapServerReceive(ByVal sCid As String) As String
            Dim inValue As miteNo.ServiceReference2.SLabLibMapServerReceiveRequest = New miteNo.ServiceReference2.SLabLibMapServerReceiveRequest()
            inValue.Body = New miteNo.ServiceReference2.SLabLibMapServerReceiveRequestBody()
            inValue.Body.sCid = sCid
            Dim retVal As miteNo.ServiceReference2.SLabLibMapServerReceiveResponse = CType(Me,miteNo.ServiceReference2.ELabLibServiceSoap).SLabLibMapServerReceive(inValue)
            Return retVal.Body.SLabLibMapServerReceiveResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function ServiceReference2_ELabLibServiceSoap_SLabLibMapServerReceiveAsync(ByVal request As miteNo.ServiceReference2.SLabLibMapServerReceiveRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference2.SLabLibMapServerReceiveResponse) Implements miteNo.ServiceReference2.ELabLibServiceSoap.SLabLibMapServerReceiveAsync
            Return MyBase.Channel.SLabLibMapServerReceiveAsync(request)
        End Function
        
        ''' <summary>
        ''' Async SLabLibMapServerReceive.
        ''' </summary>
        Public Function SLabLibMapServerReceiveAsync(ByVal sCid As String) As System.Threading.Tasks.Task(Of miteNo.ServiceReference2.SLabLibMapServerReceiveResponse)
            Dim inValue As miteNo.ServiceReference2.SLabLibMapServerReceiveRequest = New miteNo.ServiceReference2.SLabLibMapServerReceiveRequest()
            inValue.Body = New miteNo.ServiceReference2.SLabLibMapServerReceiveRequestBody()
            inValue.Body.sCid = sCid
            Return CType(Me,miteNo.ServiceReference2.ELabLibServiceSoap).SLabLibMapServerReceiveAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Renamed member implementing SLabLibMapServerSend.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function ServiceReference2_ELabLibServiceSoap_SLabLibMapServerSend(ByVal request As miteNo.ServiceReference2.SLabLibMapServerSendRequest) As miteNo.ServiceReference2.SLabLibMapServerSendResponse Implements miteNo.ServiceReference2.ELabLibServiceSoap.SLabLibMapServerSend
            Return MyBase.Channel.SLabLibMapServerSend(request)
        End Function
        
        ''' <summary>
        ''' Sends resultXml and returns the Integer SLabLibMapServerSendResult.
        ''' </summary>
        Public Function SLabLibMapServerSend(ByVal resultXml As String) As Integer
            Dim inValue As miteNo.ServiceReference2.SLabLibMapServerSendRequest = New miteNo.ServiceReference2.SLabLibMapServerSendRequest()
            inValue.Body = New miteNo.ServiceReference2.SLabLibMapServerSendRequestBody()
            inValue.Body.resultXml = resultXml
            Dim retVal As miteNo.ServiceReference2.SLabLibMapServerSendResponse = CType(Me,miteNo.ServiceReference2.ELabLibServiceSoap).SLabLibMapServerSend(inValue)
            Return retVal.Body.SLabLibMapServerSendResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function ServiceReference2_ELabLibServiceSoap_SLabLibMapServerSendAsync(ByVal request As miteNo.ServiceReference2.SLabLibMapServerSendRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference2.SLabLibMapServerSendResponse) Implements miteNo.ServiceReference2.ELabLibServiceSoap.SLabLibMapServerSendAsync
            Return MyBase.Channel.SLabLibMapServerSendAsync(request)
        End Function
        
        ''' <summary>
        ''' Async SLabLibMapServerSend; the integer stays in the response body.
        ''' </summary>
        Public Function SLabLibMapServerSendAsync(ByVal resultXml As String) As System.Threading.Tasks.Task(Of miteNo.ServiceReference2.SLabLibMapServerSendResponse)
            Dim inValue As miteNo.ServiceReference2.SLabLibMapServerSendRequest = New miteNo.ServiceReference2.SLabLibMapServerSendRequest()
            inValue.Body = New miteNo.ServiceReference2.SLabLibMapServerSendRequestBody()
            inValue.Body.resultXml = resultXml
            Return CType(Me,miteNo.ServiceReference2.ELabLibServiceSoap).SLabLibMapServerSendAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Renamed member implementing SLabLibMapServerCreate.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function ServiceReference2_ELabLibServiceSoap_SLabLibMapServerCreate(ByVal request As miteNo.ServiceReference2.SLabLibMapServerCreateRequest) As miteNo.ServiceReference2.SLabLibMapServerCreateResponse Implements miteNo.ServiceReference2.ELabLibServiceSoap.SLabLibMapServerCreate
            Return MyBase.Channel.SLabLibMapServerCreate(request)
        End Function
        
        ''' <summary>
        ''' Has the same input and output shape as SLabLibMapServerSend (resultXml in, Integer out)
        ''' but calls a separate operation with its own message types, so the two wrappers are not
        ''' interchangeable.
        ''' </summary>
        Public Function SLabLibMapServerCreate(ByVal resultXml As String) As Integer
            Dim inValue As miteNo.ServiceReference2.SLabLibMapServerCreateRequest = New miteNo.ServiceReference2.SLabLibMapServerCreateRequest()
            inValue.Body = New miteNo.ServiceReference2.SLabLibMapServerCreateRequestBody()
            inValue.Body.resultXml = resultXml
            Dim retVal As miteNo.ServiceReference2.SLabLibMapServerCreateResponse = CType(Me,miteNo.ServiceReference2.ELabLibServiceSoap).SLabLibMapServerCreate(inValue)
            Return retVal.Body.SLabLibMapServerCreateResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function ServiceReference2_ELabLibServiceSoap_SLabLibMapServerCreateAsync(ByVal request As miteNo.ServiceReference2.SLabLibMapServerCreateRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference2.SLabLibMapServerCreateResponse) Implements miteNo.ServiceReference2.ELabLibServiceSoap.SLabLibMapServerCreateAsync
            Return MyBase.Channel.SLabLibMapServerCreateAsync(request)
        End Function
        
        ''' <summary>
        ''' Async SLabLibMapServerCreate.
        ''' </summary>
        Public Function SLabLibMapServerCreateAsync(ByVal resultXml As String) As System.Threading.Tasks.Task(Of miteNo.ServiceReference2.SLabLibMapServerCreateResponse)
            Dim inValue As miteNo.ServiceReference2.SLabLibMapServerCreateRequest = New miteNo.ServiceReference2.SLabLibMapServerCreateRequest()
            inValue.Body = New miteNo.ServiceReference2.SLabLibMapServerCreateRequestBody()
            inValue.Body.resultXml = resultXml
            Return CType(Me,miteNo.ServiceReference2.ELabLibServiceSoap).SLabLibMapServerCreateAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Request-level HLabLibMapServerReceive, overloaded with the five-string wrapper.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function HLabLibMapServerReceive(ByVal request As miteNo.ServiceReference2.HLabLibMapServerReceiveRequest) As miteNo.ServiceReference2.HLabLibMapServerReceiveResponse Implements miteNo.ServiceReference2.ELabLibServiceSoap.HLabLibMapServerReceive
            Return MyBase.Channel.HLabLibMapServerReceive(request)
        End Function
        
        ''' <summary>
        ''' Sends hosNum, ocsGroup, date1, date2 and status and returns
        ''' HLabLibMapServerReceiveResult. As elsewhere, the date strings are passed unchecked and
        ''' unparsed.
        ''' </summary>
        Public Function HLabLibMapServerReceive(ByVal hosNum As String, ByVal ocsGroup As String, ByVal date1 As String, ByVal date2 As String, ByVal status As String) As String
            Dim inValue As miteNo.ServiceReference2.HLabLibMapServerReceiveRequest = New miteNo.ServiceReference2.HLabLibMapServerReceiveRequest()
            inValue.Body = New miteNo.ServiceReference2.HLabLibMapServerReceiveRequestBody()
            inValue.Body.hosNum = hosNum
            inValue.Body.ocsGroup = ocsGroup
            inValue.Body.date1 = date1
            inValue.Body.date2 = date2
            inValue.Body.status = status
            Dim retVal As miteNo.ServiceReference2.HLabLibMapServerReceiveResponse = CType(Me,miteNo.ServiceReference2.ELabLibServiceSoap).HLabLibMapServerReceive(inValue)
            Return retVal.Body.HLabLibMapServerReceiveResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function HLabLibMapServerReceiveAsync(ByVal request As miteNo.ServiceReference2.HLabLibMapServerReceiveRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference2.HLabLibMapServerReceiveResponse) Implements miteNo.ServiceReference2.ELabLibServiceSoap.HLabLibMapServerReceiveAsync
            Return MyBase.Channel.HLabLibMapServerReceiveAsync(request)
        End Function
        
        ''' <summary>
        ''' Async HLabLibMapServerReceive with the same five fields.
        ''' </summary>
        Public Function HLabLibMapServerReceiveAsync(ByVal hosNum As String, ByVal ocsGroup As String, ByVal date1 As String, ByVal date2 As String, ByVal status As String) As System.Threading.Tasks.Task(Of miteNo.ServiceReference2.HLabLibMapServerReceiveResponse)
            Dim inValue As miteNo.ServiceReference2.HLabLibMapServerReceiveRequest = New miteNo.ServiceReference2.HLabLibMapServerReceiveRequest()
            inValue.Body = New miteNo.ServiceReference2.HLabLibMapServerReceiveRequestBody()
            inValue.Body.hosNum = hosNum
            inValue.Body.ocsGroup = ocsGroup
            inValue.Body.date1 = date1
            inValue.Body.date2 = date2
            inValue.Body.status = status
            Return CType(Me,miteNo.ServiceReference2.ELabLibServiceSoap).HLabLibMapServerReceiveAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Request-level HLabLibMapServerReceiveParse.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function HLabLibMapServerReceiveParse(ByVal request As miteNo.ServiceReference2.HLabLibMapServerReceiveParseRequest) As miteNo.ServiceReference2.HLabLibMapServerReceiveParseResponse Implements miteNo.ServiceReference2.ELabLibServiceSoap.HLabLibMapServerReceiveParse
            Return MyBase.Channel.HLabLibMapServerReceiveParse(request)
        End Function
        
        ''' <summary>
        ''' Parse counterpart of HLabLibMapServerReceive with identical inputs; it returns
        ''' HLabLibMapServerReceiveParseResult.
        ''' </summary>
        Public Function HLabLibMapServerReceiveParse(ByVal hosNum As String, ByVal ocsGroup As String, ByVal date1 As String, ByVal date2 As String, ByVal status As String) As String
            Dim inValue As miteNo.ServiceReference2.HLabLibMapServerReceiveParseRequest = New miteNo.ServiceReference2.HLabLibMapServerReceiveParseRequest()
            inValue.Body = New miteNo.ServiceReference2.HLabLibMapServerReceiveParseRequestBody()
            inValue.Body.hosNum = hosNum
            inValue.Body.ocsGroup = ocsGroup
            inValue.Body.date1 = date1
            inValue.Body.date2 = date2
            inValue.Body.status = status
            Dim retVal As miteNo.ServiceReference2.HLabLibMapServerReceiveParseResponse = CType(Me,miteNo.ServiceReference2.ELabLibServiceSoap).HLabLibMapServerReceiveParse(inValue)
            Return retVal.Body.HLabLibMapServerReceiveParseResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function HLabLibMapServerReceiveParseAsync(ByVal request As miteNo.ServiceReference2.HLabLibMapServerReceiveParseRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference2.HLabLibMapServerReceiveParseResponse) Implements miteNo.ServiceReference2.ELabLibServiceSoap.HLabLibMapServerReceiveParseAsync
            Return MyBase.Channel.HLabLibMapServerReceiveParseAsync(request)
        End Function
        
        ''' <summary>
        ''' Async HLabLibMapServerReceiveParse; the caller unwraps the result after awaiting.
        ''' </summary>
        Public Function HLabLibMapServerReceiveParseAsync(ByVal hosNum As String, ByVal ocsGroup As String, ByVal date1 As String, ByVal date2 As String, ByVal status As String) As System.Threading.Tasks.Task(Of miteNo.ServiceReference2.HLabLibMapServerReceiveParseResponse)
            Dim inValue As miteNo.ServiceReference2.HLabLibMapServerReceiveParseRequest = New miteNo.ServiceReference2.HLabLibMapServerReceiveParseRequest()
            inValue.Body = New miteNo.ServiceReference2.HLabLibMapServerReceiveParseRequestBody()
            inValue.Body.hosNum = hosNum
            inValue.Body.ocsGroup = ocsGroup
            inValue.Body.date1 = date1
            inValue.Body.date2 = date2
            inValue.Body.status = status
            Return CType(Me,miteNo.ServiceReference2.ELabLibServiceSoap).HLabLibMapServerReceiveParseAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Unlike the wrapped operations, the contract member takes no arguments and returns an
        ''' Integer directly, so there is no request or response object to build. The public method
        ''' is the interface implementation itself and stays visible in IntelliSense.
        ''' </summary>
        Public Function TestHRequest() As Integer Implements miteNo.ServiceReference2.ELabLibServiceSoap.TestHRequest
            ' The call uses Visual Basic's optional parentheses for a parameterless member; it is
            ' still a full blocking round trip on the shared channel.
            Return MyBase.Channel.TestHRequest
        End Function
        
        ''' <summary>
        ''' Returns Task(Of Integer), already unwrapped, unlike the other async wrappers, which
        ''' return whole response objects.
        ''' </summary>
        Public Function TestHRequestAsync() As System.Threading.Tasks.Task(Of Integer) Implements miteNo.ServiceReference2.ELabLibServiceSoap.TestHRequestAsync
            Return MyBase.Channel.TestHRequestAsync
        End Function
        
        ''' <summary>
        ''' Parameterless Integer operation handled the same way as TestHRequest, with no message
        ''' wrapper.
        ''' </summary>
        Public Function TestSResult() As Integer Implements miteNo.ServiceReference2.ELabLibServiceSoap.TestSResult
            Return MyBase.Channel.TestSResult
        End Function
        
        ''' <summary>
        ''' Async TestSResult; awaiting yields the integer directly.
        ''' </summary>
        Public Function TestSResultAsync() As System.Threading.Tasks.Task(Of Integer) Implements miteNo.ServiceReference2.ELabLibServiceSoap.TestSResultAsync
            Return MyBase.Channel.TestSResultAsync
        End Function
        
        ''' <summary>
        ''' Request-level TestHMapSend, overloaded with the three-string wrapper.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function TestHMapSend(ByVal request As miteNo.ServiceReference2.TestHMapSendRequest) As miteNo.ServiceReference2.TestHMapSendResponse Implements miteNo.ServiceReference2.ELabLibServiceSoap.TestHMapSend
            Return MyBase.Channel.TestHMapSend(request)
        End Function
        
        ''' <summary>
        ''' Copies szCID, szHOSNUM and szOCSGROUP into the body and returns the Integer
        ''' TestHMapSendResult.
        ''' </summary>
        Public Function TestHMapSend(ByVal szCID As String, ByVal szHOSNUM As String, ByVal szOCSGROUP As String) As Integer
            Dim inValue As miteNo.ServiceReference2.TestHMapSendRequest = New miteNo.ServiceReference2.TestHMapSendRequest()
            inValue.Body = New miteNo.ServiceReference2.TestHMapSendRequestBody()
            inValue.Body.szCID = szCID
            inValue.Body.szHOSNUM = szHOSNUM
            inValue.Body.szOCSGROUP = szOCSGROUP
            Dim retVal As miteNo.ServiceReference2.TestHMapSendResponse = CType(Me,miteNo.ServiceReference2.ELabLibServiceSoap).TestHMapSend(inValue)
            Return retVal.Body.TestHMapSendResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function TestHMapSendAsync(ByVal request As miteNo.ServiceReference2.TestHMapSendRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference2.TestHMapSendResponse) Implements miteNo.ServiceReference2.ELabLibServiceSoap.TestHMapSendAsync
            Return MyBase.Channel.TestHMapSendAsync(request)
        End Function
        
        ''' <summary>
        ''' Async TestHMapSend; the integer result must be read from the response body.
        ''' </summary>
        Public Function TestHMapSendAsync(ByVal szCID As String, ByVal szHOSNUM As String, ByVal szOCSGROUP As String) As System.Threading.Tasks.Task(Of miteNo.ServiceReference2.TestHMapSendResponse)
            Dim inValue As miteNo.ServiceReference2.TestHMapSendRequest = New miteNo.ServiceReference2.TestHMapSendRequest()
            inValue.Body = New miteNo.ServiceReference2.TestHMapSendRequestBody()
            inValue.Body.szCID = szCID
            inValue.Body.szHOSNUM = szHOSNUM
            inValue.Body.szOCSGROUP = szOCSGROUP
            Return CType(Me,miteNo.ServiceReference2.ELabLibServiceSoap).TestHMapSendAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Request-level TestSLabLibMapServerCreate.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function TestSLabLibMapServerCreate(ByVal request As miteNo.ServiceReference2.TestSLabLibMapServerCreateRequest) As miteNo.ServiceReference2.TestSLabLibMapServerCreateResponse Implements miteNo.ServiceReference2.ELabLibServiceSoap.TestSLabLibMapServerCreate
            Return MyBase.Channel.TestSLabLibMapServerCreate(request)
        End Function
        
        ''' <summary>
        ''' Uses the same three sz fields as TestHMapSend but its own request type, and returns the
        ''' Integer TestSLabLibMapServerCreateResult.
        ''' </summary>
        Public Function TestSLabLibMapServerCreate(ByVal szCID As String, ByVal szHOSNUM As String, ByVal szOCSGROUP As String) As Integer
            Dim inValue As miteNo.ServiceReference2.TestSLabLibMapServerCreateRequest = New miteNo.ServiceReference2.TestSLabLibMapServerCreateRequest()
            inValue.Body = New miteNo.ServiceReference2.TestSLabLibMapServerCreateRequestBody()
            inValue.Body.szCID = szCID
            inValue.Body.szHOSNUM = szHOSNUM
            inValue.Body.szOCSGROUP = szOCSGROUP
            Dim retVal As miteNo.ServiceReference2.TestSLabLibMapServerCreateResponse = CType(Me,miteNo.ServiceReference2.ELabLibServiceSoap).TestSLabLibMapServerCreate(inValue)
            Return retVal.Body.TestSLabLibMapServerCreateResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function TestSLabLibMapServerCreateAsync(ByVal request As miteNo.ServiceReference2.TestSLabLibMapServerCreateRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference2.TestSLabLibMapServerCreateResponse) Implements miteNo.ServiceReference2.ELabLibServiceSoap.TestSLabLibMapServerCreateAsync
            Return MyBase.Channel.TestSLabLibMapServerCreateAsync(request)
        End Function
        
        ''' <summary>
        ''' Async TestSLabLibMapServerCreate.
        ''' </summary>
        Public Function TestSLabLibMapServerCreateAsync(ByVal szCID As String, ByVal szHOSNUM As String, ByVal szOCSGROUP As String) As System.Threading.Tasks.Task(Of miteNo.ServiceReference2.TestSLabLibMapServerCreateResponse)
            Dim inValue As miteNo.ServiceReference2.TestSLabLibMapServerCreateRequest = New miteNo.ServiceReference2.TestSLabLibMapServerCreateRequest()
            inValue.Body = New miteNo.ServiceReference2.TestSLabLibMapServerCreateRequestBody()
            inValue.Body.szCID = szCID
            inValue.Body.szHOSNUM = szHOSNUM
            inValue.Body.szOCSGROUP = szOCSGROUP
            Return CType(Me,miteNo.ServiceReference2.ELabLibServiceSoap).TestSLabLibMapServerCreateAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Request-level TestHResultServerReceiveParse. Unlike TestHRequest, this parameterless
        ''' operation still goes through request and response wrappers.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function TestHResultServerReceiveParse(ByVal request As miteNo.ServiceReference2.TestHResultServerReceiveParseRequest) As miteNo.ServiceReference2.TestHResultServerReceiveParseResponse Implements miteNo.ServiceReference2.ELabLibServiceSoap.TestHResultServerReceiveParse
            Return MyBase.Channel.TestHResultServerReceiveParse(request)
        End Function
        
        ''' <summary>
        ''' Sends an empty body and returns the TestHResultServerReceiveParseResult string. It is
        ''' the only Test operation here whose synchronous wrapper returns text.
        ''' </summary>
        Public Function TestHResultServerReceiveParse() As String
            Dim inValue As miteNo.ServiceReference2.TestHResultServerReceiveParseRequest = New miteNo.ServiceReference2.TestHResultServerReceiveParseRequest()
            inValue.Body = New miteNo.ServiceReference2.TestHResultServerReceiveParseRequestBody()
            Dim retVal As miteNo.ServiceReference2.TestHResultServerReceiveParseResponse = CType(Me,miteNo.ServiceReference2.ELabLibServiceSoap).TestHResultServerReceiveParse(inValue)
            Return retVal.Body.TestHResultServerReceiveParseResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function TestHResultServerReceiveParseAsync(ByVal request As miteNo.ServiceReference2.TestHResultServerReceiveParseRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference2.TestHResultServerReceiveParseResponse) Implements miteNo.ServiceReference2.ELabLibServiceSoap.TestHResultServerReceiveParseAsync
            Return MyBase.Channel.TestHResultServerReceiveParseAsync(request)
        End Function
        
        ''' <summary>
        ''' Async form; the Task yields the full response, and the string is read from
        ''' Body.TestHResultServerReceiveParseResult.
        ''' </summary>
        Public Function TestHResultServerReceiveParseAsync() As System.Threading.Tasks.Task(Of miteNo.ServiceReference2.TestHResultServerReceiveParseResponse)
            Dim inValue As miteNo.ServiceReference2.TestHResultServerReceiveParseRequest = New miteNo.ServiceReference2.TestHResultServerReceiveParseRequest()
            inValue.Body = New miteNo.ServiceReference2.TestHResultServerReceiveParseRequestBody()
            Return CType(Me,miteNo.ServiceReference2.ELabLibServiceSoap).TestHResultServerReceiveParseAsync(inValue)
        End Function
        
    End Class
    
End Namespace
