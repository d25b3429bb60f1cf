Namespace ServiceReference4
    
    ''' <summary>
    ''' Client proxy for the ELabLibServiceSoap contract. Most operations appear four times. A
    ''' synchronous member and a Task-based member take the request message object and implement the
    ''' interface. A matching pair takes plain arguments, builds that message and calls through the
    ''' interface. The instance owns one channel from ClientBase. If the channel enters the Faulted
    ''' state, every later call on this instance throws, so the caller must Abort it and build a new
    ''' client rather than retry on the same one. Close or Abort it when finished so the channel is
    ''' released.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class ELabLibServiceSoapClient
        Inherits System.ServiceModel.ClientBase(Of miteNo.ServiceReference4.ELabLibServiceSoap)
        Implements miteNo.ServiceReference4.ELabLibServiceSoap
        
        ''' <summary>
        ''' Reads the endpoint for this contract from the application configuration. Construction
        ''' throws if the configuration holds no endpoint for the contract, or holds several with
        ''' nothing to choose between them.
        ''' </summary>
        Public Sub New()
            ' ClientBase builds its channel factory from the matching endpoint element during this
            ' call, but no connection is made yet. A service that is down, or an address that does
            ' not resolve, is reported only when the first operation opens the channel.
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Picks the endpoint element with this name, so several endpoints for the same contract
        ''' can sit side by side in configuration.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String)
            ' The name is matched against the name attribute of the client endpoint elements for
            ' this contract. An unknown name makes construction throw; it does not fall back to
            ' any other endpoint of the same contract.
            MyBase.New(endpointConfigurationName)
        End Sub
        
        ''' <summary>
        ''' Binding and behaviours come from the named configured endpoint, but messages go to
        ''' remoteAddress instead of the configured address. The string must be a well-formed
        ''' absolute URI, or construction throws.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            ' Only the address is swapped. Timeouts, security mode, message size limits and
            ' behaviours still come from the named element, so changing the string alone does not
            ' reach a server that needs a different binding.
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Same as the string form, but the address is already an EndpointAddress, so any identity
        ''' or headers it holds come along.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            ' The address held by the configuration element is not used at all; every operation on
            ' this instance goes to remoteAddress.
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Needs no configuration file. Binding and address come entirely from the caller, which
        ''' suits code that builds the binding at run time.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            ' Both arguments must be non-null, since the base class rejects Nothing for either.
            ' Endpoint behaviours that configuration would have supplied are absent here; any the
            ' caller wants must be added through Endpoint before the first operation opens the
            ' channel.
            MyBase.New(binding, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Interface member under a separate name. The public GetELabLibMaster(String) also takes
        ''' exactly one argument. If both shared a name, a call passing Nothing could not be
        ''' resolved between the String overload and the request-object overload. Every operation
        ''' whose plain form has a single parameter follows this pattern. The Advanced editor
        ''' setting only hides it from the default member list; it can still be called directly when
        ''' a full message object is already at hand.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function ServiceReference4_ELabLibServiceSoap_GetELabLibMaster(ByVal request As GetELabLibMasterRequest) As GetELabLibMasterResponse Implements ELabLibServiceSoap.GetELabLibMaster
            ' MyBase.Channel gives the contract-typed proxy held by ClientBase. On the first
            ' operation of a new client the channel is opened automatically, so this line can also
            ' fail with connection or security errors, not only with service faults, and it
            ' carries the setup time.
            Return MyBase.Channel.GetELabLibMaster(request)
        End Function
        
        ''' <summary>
        ''' The value returned is exactly what GetELabLibMasterResult holds in the response body,
        ''' Nothing included. No default is put in its place, so a caller that uses members of the
        ''' result without testing for Nothing can fail on an empty answer.
        ''' </summary>
        Public Function GetELabLibMaster(ByVal param As String) As String
            ' A new request and body are built on every call, so two calls running at once on this
            ' client never share message objects.
            Dim inValue As GetELabLibMasterRequest = New GetELabLibMasterRequest()
            ' One message is made of two objects, the request wrapper and its body. The body has
            ' to be attached before any field is set, because the next line writes through
            ' inValue.Body.
            inValue.Body = New GetELabLibMasterRequestBody()
            ' Nothing stands between the argument and the message: no trimming, no Nothing test
            ' and no length check. An empty string or Nothing goes out as given, and any rejection
            ' comes from the service.
            inValue.Body.param = param
            ' The cast routes the call through the interface member above, so both the plain and
            ' the message-object paths reach Channel through one place. Without the cast, no
            ' member named GetELabLibMaster accepts the request object, because that interface
            ' member is renamed, and this line would not compile.
            Dim retVal As GetELabLibMasterResponse = CType(Me,ELabLibServiceSoap).GetELabLibMaster(inValue)
            ' Only the string inside the response body is handed back; the wrappers are dropped.
            ' Nothing here catches exceptions, so service faults, timeouts and communication
            ' errors all reach the caller unchanged.
            Return retVal.Body.GetELabLibMasterResult
        End Function
        
        ''' <summary>
        ''' Task-based interface member. It is renamed for the same single-argument reason as the
        ''' synchronous one above.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function ServiceReference4_ELabLibServiceSoap_GetELabLibMasterAsync(ByVal request As GetELabLibMasterRequest) As System.Threading.Tasks.Task(Of GetELabLibMasterResponse) Implements ELabLibServiceSoap.GetELabLibMasterAsync
            ' The Task belongs to the channel and is returned without Await, wrapping or
            ' ConfigureAwait. Its completion, cancellation and faults are therefore exactly those
            ' of the underlying call.
            Return MyBase.Channel.GetELabLibMasterAsync(request)
        End Function
        
        ''' <summary>
        ''' Unlike GetELabLibMaster, this returns the whole response wrapper, not the string. The
        ''' caller reads Body.GetELabLibMasterResult from the awaited value. Code that switches from
        ''' the synchronous call to this one must add that extra step.
        ''' </summary>
        Public Function GetELabLibMasterAsync(ByVal param As String) As System.Threading.Tasks.Task(Of GetELabLibMasterResponse)
            ' The argument is placed in a body that only this call references. Once this method
            ' returns, the caller may reuse or reassign its own variables while the request is
            ' still in flight.
            Dim inValue As GetELabLibMasterRequest = New GetELabLibMasterRequest()
            inValue.Body = New GetELabLibMasterRequestBody()
            inValue.Body.param = param
            ' Nothing here awaits, so control returns to the caller as soon as the channel hands
            ' back its Task, and no continuation runs inside this class.
            Return CType(Me,ELabLibServiceSoap).GetELabLibMasterAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Renamed under the single-argument rule. A VB Function declared in a class with no access
        ''' modifier defaults to Public, so a caller with a prepared GetELabSMSDataParseRequest can
        ''' reach this member by its long name or through an ELabLibServiceSoap reference.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function ServiceReference4_ELabLibServiceSoap_GetELabSMSDataParse(ByVal request As GetELabSMSDataParseRequest) As GetELabSMSDataParseResponse Implements ELabLibServiceSoap.GetELabSMSDataParse
            Return MyBase.Channel.GetELabSMSDataParse(request)
        End Function
        
        ''' <summary>
        ''' Callers of this overload never see the response wrapper; only GetELabSMSDataParseResult
        ''' comes back. Code that needs anything else from the response must build the request
        ''' itself and use the request-object member.
        ''' </summary>
        Public Function GetELabSMSDataParse(ByVal param As String) As String
            Dim inValue As GetELabSMSDataParseRequest = New GetELabSMSDataParseRequest()
            inValue.Body = New GetELabSMSDataParseRequestBody()
            inValue.Body.param = param
            ' The CType cannot fail at run time, because this class itself implements
            ' ELabLibServiceSoap. The call lands in the renamed member just above, which forwards
            ' to Channel.
            Dim retVal As GetELabSMSDataParseResponse = CType(Me,ELabLibServiceSoap).GetELabSMSDataParse(inValue)
            ' Body is read without a Nothing test, so a response whose Body is Nothing would end
            ' here in a NullReferenceException. A fault sent by the service is raised earlier,
            ' inside the channel call on the line above.
            Return retVal.Body.GetELabSMSDataParseResult
        End Function
        
        ''' <summary>
        ''' This is the Task form of the renamed member above. Its Task yields the full
        ''' GetELabSMSDataParseResponse, and callers who start from a request object use it instead
        ''' of the string overload.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function ServiceReference4_ELabLibServiceSoap_GetELabSMSDataParseAsync(ByVal request As GetELabSMSDataParseRequest) As System.Threading.Tasks.Task(Of GetELabSMSDataParseResponse) Implements ELabLibServiceSoap.GetELabSMSDataParseAsync
            Return MyBase.Channel.GetELabSMSDataParseAsync(request)
        End Function
        
        ''' <summary>
        ''' The awaited value is the response wrapper, and the text sits in
        ''' Body.GetELabSMSDataParseResult. Moving a caller from the synchronous overload means
        ''' adding that member access after the Await.
        ''' </summary>
        Public Function GetELabSMSDataParseAsync(ByVal param As String) As System.Threading.Tasks.Task(Of GetELabSMSDataParseResponse)
            Dim inValue As GetELabSMSDataParseRequest = New GetELabSMSDataParseRequest()
            inValue.Body = New GetELabSMSDataParseRequestBody()
            inValue.Body.param = param
            Return CType(Me,ELabLibServiceSoap).GetELabSMSDataParseAsync(inValue)
        End Function
        
        ''' <summary>
        ''' The plain overload takes one String, so this interface entry carries the long name. It
        ''' hands the caller's request object to the channel without making a copy of it, so the
        ''' caller should leave that object unchanged until the call has finished.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function ServiceReference4_ELabLibServiceSoap_GetELabLibMasterParse(ByVal request As GetELabLibMasterParseRequest) As GetELabLibMasterParseResponse Implements ELabLibServiceSoap.GetELabLibMasterParse
            Return MyBase.Channel.GetELabLibMasterParse(request)
        End Function
        
        ''' <summary>
        ''' GetELabLibMasterParse takes the same single String as GetELabLibMaster and also returns
        ''' a String. Choosing between them depends on the operation name alone, and the compiler
        ''' cannot catch a mix-up.
        ''' </summary>
        Public Function GetELabLibMasterParse(ByVal param As String) As String
            Dim inValue As GetELabLibMasterParseRequest = New GetELabLibMasterParseRequest()
            inValue.Body = New GetELabLibMasterParseRequestBody()
            inValue.Body.param = param
            Dim retVal As GetELabLibMasterParseResponse = CType(Me,ELabLibServiceSoap).GetELabLibMasterParse(inValue)
            Return retVal.Body.GetELabLibMasterParseResult
        End Function
        
        ''' <summary>
        ''' This is the Task form of the renamed entry above, and it yields the whole
        ''' GetELabLibMasterParseResponse.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function ServiceReference4_ELabLibServiceSoap_GetELabLibMasterParseAsync(ByVal request As GetELabLibMasterParseRequest) As System.Threading.Tasks.Task(Of GetELabLibMasterParseResponse) Implements ELabLibServiceSoap.GetELabLibMasterParseAsync
            Return MyBase.Channel.GetELabLibMasterParseAsync(request)
        End Function
        
        ''' <summary>
        ''' No code runs after the channel call, so nothing here depends on the caller's
        ''' synchronization context. Whether and where to await the returned Task is left entirely
        ''' to the caller.
        ''' </summary>
        Public Function GetELabLibMasterParseAsync(ByVal param As String) As System.Threading.Tasks.Task(Of GetELabLibMasterParseResponse)
            Dim inValue As GetELabLibMasterParseRequest = New GetELabLibMasterParseRequest()
            inValue.Body = New GetELabLibMasterParseRequestBody()
            inValue.Body.param = param
            Return CType(Me,ELabLibServiceSoap).GetELabLibMasterParseAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Here the interface member keeps the operation's own name. The other overload takes two
        ''' Strings, so argument count alone tells them apart and a Nothing argument cannot make the
        ''' call ambiguous. Operations whose plain form takes one argument use a renamed member
        ''' instead.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function GetELabLibMasterKeyParse(ByVal request As GetELabLibMasterKeyParseRequest) As GetELabLibMasterKeyParseResponse Implements ELabLibServiceSoap.GetELabLibMasterKeyParse
            Return MyBase.Channel.GetELabLibMasterKeyParse(request)
        End Function
        
        ''' <summary>
        ''' bzcode travels beside param in the same body. Both are Strings, so swapping them
        ''' compiles and shows up only in the service's answer.
        ''' </summary>
        Public Function GetELabLibMasterKeyParse(ByVal param As String, ByVal bzcode As String) As String
            Dim inValue As GetELabLibMasterKeyParseRequest = New GetELabLibMasterKeyParseRequest()
            inValue.Body = New GetELabLibMasterKeyParseRequestBody()
            inValue.Body.param = param
            ' bzcode is assigned after param, but that order has no effect on the message. The
            ' element order in the serialized body comes from the body type's own member ordering,
            ' not from the order of these assignments.
            inValue.Body.bzcode = bzcode
            Dim retVal As GetELabLibMasterKeyParseResponse = CType(Me,ELabLibServiceSoap).GetELabLibMasterKeyParse(inValue)
            Return retVal.Body.GetELabLibMasterKeyParseResult
        End Function
        
        ''' <summary>
        ''' This member keeps its public name because the string form of the async call takes two
        ''' arguments. A call with one argument can only bind here.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function GetELabLibMasterKeyParseAsync(ByVal request As GetELabLibMasterKeyParseRequest) As System.Threading.Tasks.Task(Of GetELabLibMasterKeyParseResponse) Implements ELabLibServiceSoap.GetELabLibMasterKeyParseAsync
            Return MyBase.Channel.GetELabLibMasterKeyParseAsync(request)
        End Function
        
        ''' <summary>
        ''' Awaiting gives a GetELabLibMasterKeyParseResponse whose text is in
        ''' Body.GetELabLibMasterKeyParseResult. param and bzcode are filled exactly as in the
        ''' synchronous overload.
        ''' </summary>
        Public Function GetELabLibMasterKeyParseAsync(ByVal param As String, ByVal bzcode As String) As System.Threading.Tasks.Task(Of GetELabLibMasterKeyParseResponse)
            Dim inValue As GetELabLibMasterKeyParseRequest = New GetELabLibMasterKeyParseRequest()
            inValue.Body = New GetELabLibMasterKeyParseRequestBody()
            inValue.Body.param = param
            inValue.Body.bzcode = bzcode
            Return CType(Me,ELabLibServiceSoap).GetELabLibMasterKeyParseAsync(inValue)
        End Function
        
        ''' <summary>
        ''' This member is public under the operation's own name, because the plain overload takes
        ''' three Strings and cannot collide with a one-argument call.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function GetELabLibMasterPriorityKeyParse(ByVal request As GetELabLibMasterPriorityKeyParseRequest) As GetELabLibMasterPriorityKeyParseResponse Implements ELabLibServiceSoap.GetELabLibMasterPriorityKeyParse
            Return MyBase.Channel.GetELabLibMasterPriorityKeyParse(request)
        End Function
        
        ''' <summary>
        ''' cid comes first, ahead of param and bzcode, unlike the other KeyParse calls. All three
        ''' are Strings, so a wrong order is not caught by the compiler.
        ''' </summary>
        Public Function GetELabLibMasterPriorityKeyParse(ByVal cid As String, ByVal param As String, ByVal bzcode As String) As String
            ' For example, a call written in the KeyParse habit,
            ' GetELabLibMasterPriorityKeyParse(p, b, x), sends p as cid, b as param and x as
            ' bzcode. The result is a well-formed request carrying the wrong values.
            Dim inValue As GetELabLibMasterPriorityKeyParseRequest = New GetELabLibMasterPriorityKeyParseRequest()
            inValue.Body = New GetELabLibMasterPriorityKeyParseRequestBody()
            ' cid is written first, to match the parameter list. Like param and bzcode, it goes
            ' out with no Nothing or empty check.
            inValue.Body.cid = cid
            inValue.Body.param = param
            inValue.Body.bzcode = bzcode
            Dim retVal As GetELabLibMasterPriorityKeyParseResponse = CType(Me,ELabLibServiceSoap).GetELabLibMasterPriorityKeyParse(inValue)
            Return retVal.Body.GetELabLibMasterPriorityKeyParseResult
        End Function
        
        ''' <summary>
        ''' Task form of the request-object member. It keeps the public name for the same
        ''' three-argument reason.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function GetELabLibMasterPriorityKeyParseAsync(ByVal request As GetELabLibMasterPriorityKeyParseRequest) As System.Threading.Tasks.Task(Of GetELabLibMasterPriorityKeyParseResponse) Implements ELabLibServiceSoap.GetELabLibMasterPriorityKeyParseAsync
            Return MyBase.Channel.GetELabLibMasterPriorityKeyParseAsync(request)
        End Function
        
        ''' <summary>
        ''' The order is the same as the synchronous overload, with cid first. The awaited response
        ''' carries the text at Body.GetELabLibMasterPriorityKeyParseResult.
        ''' </summary>
        Public Function GetELabLibMasterPriorityKeyParseAsync(ByVal cid As String, ByVal param As String, ByVal bzcode As String) As System.Threading.Tasks.Task(Of GetELabLibMasterPriorityKeyParseResponse)
            Dim inValue As GetELabLibMasterPriorityKeyParseRequest = New GetELabLibMasterPriorityKeyParseRequest()
            inValue.Body = New GetELabLibMasterPriorityKeyParseRequestBody()
            inValue.Body.cid = cid
            inValue.Body.param = param
            inValue.Body.bzcode = bzcode
            Return CType(Me,ELabLibServiceSoap).GetELabLibMasterPriorityKeyParseAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Renamed interface entry for GetELabLibSub, since its plain overload takes a single
        ''' String.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function ServiceReference4_ELabLibServiceSoap_GetELabLibSub(ByVal request As GetELabLibSubRequest) As GetELabLibSubResponse Implements ELabLibServiceSoap.GetELabLibSub
            Return MyBase.Channel.GetELabLibSub(request)
        End Function
        
        ''' <summary>
        ''' GetELabLibSub and GetELabLibSubParse both take one String and return one String. A call
        ''' that names the wrong one still compiles, and the only difference shows in the text that
        ''' comes back.
        ''' </summary>
        Public Function GetELabLibSub(ByVal param As String) As String
            Dim inValue As GetELabLibSubRequest = New GetELabLibSubRequest()
            inValue.Body = New GetELabLibSubRequestBody()
            inValue.Body.param = param
            Dim retVal As GetELabLibSubResponse = CType(Me,ELabLibServiceSoap).GetELabLibSub(inValue)
            Return retVal.Body.GetELabLibSubResult
        End Function
        
        ''' <summary>
        ''' This is the Task form of the renamed GetELabLibSub entry, and it returns the channel's
        ''' Task untouched.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function ServiceReference4_ELabLibServiceSoap_GetELabLibSubAsync(ByVal request As GetELabLibSubRequest) As System.Threading.Tasks.Task(Of GetELabLibSubResponse) Implements ELabLibServiceSoap.GetELabLibSubAsync
            Return MyBase.Channel.GetELabLibSubAsync(request)
        End Function
        
        ''' <summary>
        ''' The string result is at Body.GetELabLibSubResult of the awaited response.
        ''' </summary>
        Public Function GetELabLibSubAsync(ByVal param As String) As System.Threading.Tasks.Task(Of GetELabLibSubResponse)
            Dim inValue As GetELabLibSubRequest = New GetELabLibSubRequest()
            inValue.Body = New GetELabLibSubRequestBody()
            inValue.Body.param = param
            Return CType(Me,ELabLibServiceSoap).GetELabLibSubAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Renamed interface entry for GetELabLibSubParse, following the single-argument rule.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function ServiceReference4_ELabLibServiceSoap_GetELabLibSubParse(ByVal request As GetELabLibSubParseRequest) As GetELabLibSubParseResponse Implements ELabLibServiceSoap.GetELabLibSubParse
            Return MyBase.Channel.GetELabLibSubParse(request)
        End Function
        
        ''' <summary>
        ''' The response wrapper is dropped and only GetELabLibSubParseResult is returned. Each call
        ''' builds a new request, so nothing carries over from a previous GetELabLibSubParse call.
        ''' </summary>
        Public Function GetELabLibSubParse(ByVal param As String) As String
            Dim inValue As GetELabLibSubParseRequest = New GetELabLibSubParseRequest()
            inValue.Body = New GetELabLibSubParseRequestBody()
            inValue.Body.param = param
            Dim retVal As GetELabLibSubParseResponse = CType(Me,ELabLibServiceSoap).GetELabLibSubParse(inValue)
            Return retVal.Body.GetELabLibSubParseResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function ServiceReference4_ELabLibServiceSoap_GetELabLibSubParseAsync(ByVal request As GetELabLibSubParseRequest) As System.Threading.Tasks.Task(Of GetELabLibSubParseResponse) Implements ELabLibServiceSoap.GetELabLibSubParseAsync
            Return MyBase.Channel.GetELabLibSubParseAsync(request)
        End Function
        
        ''' <summary>
        ''' The awaited value is GetELabLibSubParseResponse, and the text is in its
        ''' Body.GetELabLibSubParseResult.
        ''' </summary>
        Public Function GetELabLibSubParseAsync(ByVal param As String) As System.Threading.Tasks.Task(Of GetELabLibSubParseResponse)
            Dim inValue As GetELabLibSubParseRequest = New GetELabLibSubParseRequest()
            inValue.Body = New GetELabLibSubParseRequestBody()
            inValue.Body.param = param
            Return CType(Me,ELabLibServiceSoap).GetELabLibSubParseAsync(inValue)
        End Function
        
        ''' <summary>
        ''' This public request-object form shares its name with a plain overload that needs two
        ''' Strings, so the two can sit side by side.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function GetELabLibSubKeyParse(ByVal request As GetELabLibSubKeyParseRequest) As GetELabLibSubKeyParseResponse Implements ELabLibServiceSoap.GetELabLibSubKeyParse
            Return MyBase.Channel.GetELabLibSubKeyParse(request)
        End Function
        
        ''' <summary>
        ''' This is the Sub counterpart of GetELabLibMasterKeyParse, with the same param-then-bzcode
        ''' order and a String result. Only the operation called differs.
        ''' </summary>
        Public Function GetELabLibSubKeyParse(ByVal param As String, ByVal bzcode As String) As String
            Dim inValue As GetELabLibSubKeyParseRequest = New GetELabLibSubKeyParseRequest()
            inValue.Body = New GetELabLibSubKeyParseRequestBody()
            inValue.Body.param = param
            inValue.Body.bzcode = bzcode
            Dim retVal As GetELabLibSubKeyParseResponse = CType(Me,ELabLibServiceSoap).GetELabLibSubKeyParse(inValue)
            Return retVal.Body.GetELabLibSubKeyParseResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function GetELabLibSubKeyParseAsync(ByVal request As GetELabLibSubKeyParseRequest) As System.Threading.Tasks.Task(Of GetELabLibSubKeyParseResponse) Implements ELabLibServiceSoap.GetELabLibSubKeyParseAsync
            Return MyBase.Channel.GetELabLibSubKeyParseAsync(request)
        End Function
        
        ''' <summary>
        ''' Task form of the two-argument call. The text is in Body.GetELabLibSubKeyParseResult of
        ''' the awaited response.
        ''' </summary>
        Public Function GetELabLibSubKeyParseAsync(ByVal param As String, ByVal bzcode As String) As System.Threading.Tasks.Task(Of GetELabLibSubKeyParseResponse)
            Dim inValue As GetELabLibSubKeyParseRequest = New GetELabLibSubKeyParseRequest()
            inValue.Body = New GetELabLibSubKeyParseRequestBody()
            inValue.Body.param = param
            inValue.Body.bzcode = bzcode
            Return CType(Me,ELabLibServiceSoap).GetELabLibSubKeyParseAsync(inValue)
        End Function
        
        ''' <summary>
        ''' The name is kept because the plain overload takes no arguments at all. A call with one
        ''' argument can only bind here.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function GetELabSpcLib(ByVal request As GetELabSpcLibRequest) As GetELabSpcLibResponse Implements ELabLibServiceSoap.GetELabSpcLib
            Return MyBase.Channel.GetELabSpcLib(request)
        End Function
        
        ''' <summary>
        ''' The operation takes no arguments, yet an empty body object is still attached, so the
        ''' message keeps the same shape as every other wrapped request.
        ''' </summary>
        Public Function GetELabSpcLib() As String
            Dim inValue As GetELabSpcLibRequest = New GetELabSpcLibRequest()
            inValue.Body = New GetELabSpcLibRequestBody()
            Dim retVal As GetELabSpcLibResponse = CType(Me,ELabLibServiceSoap).GetELabSpcLib(inValue)
            ' The string is returned as the service sent it. Nothing here caches it, so each call
            ' to GetELabSpcLib goes to the service again.
            Return retVal.Body.GetELabSpcLibResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function GetELabSpcLibAsync(ByVal request As GetELabSpcLibRequest) As System.Threading.Tasks.Task(Of GetELabSpcLibResponse) Implements ELabLibServiceSoap.GetELabSpcLibAsync
            Return MyBase.Channel.GetELabSpcLibAsync(request)
        End Function
        
        ''' <summary>
        ''' The zero-argument async overload still builds the request and its empty body before
        ''' calling. The awaited wrapper holds the text at Body.GetELabSpcLibResult.
        ''' </summary>
        Public Function GetELabSpcLibAsync() As System.Threading.Tasks.Task(Of GetELabSpcLibResponse)
            Dim inValue As GetELabSpcLibRequest = New GetELabSpcLibRequest()
            inValue.Body = New GetELabSpcLibRequestBody()
            Return CType(Me,ELabLibServiceSoap).GetELabSpcLibAsync(inValue)
        End Function
        
        ''' <summary>
        ''' This member keeps its public name, since the plain overload takes no arguments.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function GetELabSpcLibParse(ByVal request As GetELabSpcLibParseRequest) As GetELabSpcLibParseResponse Implements ELabLibServiceSoap.GetELabSpcLibParse
            Return MyBase.Channel.GetELabSpcLibParse(request)
        End Function
        
        ''' <summary>
        ''' Takes no arguments, like GetELabSpcLib; the answer is the text in
        ''' GetELabSpcLibParseResult.
        ''' </summary>
        Public Function GetELabSpcLibParse() As String
            ' A new request and empty body are built per call, exactly as in GetELabSpcLib. The
            ' two operations differ only in the name called and in the result member read.
            Dim inValue As GetELabSpcLibParseRequest = New GetELabSpcLibParseRequest()
            inValue.Body = New GetELabSpcLibParseRequestBody()
            Dim retVal As GetELabSpcLibParseResponse = CType(Me,ELabLibServiceSoap).GetELabSpcLibParse(inValue)
            Return retVal.Body.GetELabSpcLibParseResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function GetELabSpcLibParseAsync(ByVal request As GetELabSpcLibParseRequest) As System.Threading.Tasks.Task(Of GetELabSpcLibParseResponse) Implements ELabLibServiceSoap.GetELabSpcLibParseAsync
            Return MyBase.Channel.GetELabSpcLibParseAsync(request)
        End Function
        
        ''' <summary>
        ''' The awaited value is GetELabSpcLibParseResponse. The text is at
        ''' Body.GetELabSpcLibParseResult.
        ''' </summary>
        Public Function GetELabSpcLibParseAsync() As System.Threading.Tasks.Task(Of GetELabSpcLibParseResponse)
            Dim inValue As GetELabSpcLibParseRequest = New GetELabSpcLibParseRequest()
            inValue.Body = New GetELabSpcLibParseRequestBody()
            Return CType(Me,ELabLibServiceSoap).GetELabSpcLibParseAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Renamed interface entry for GetFtp, since the plain overload takes a single String.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function ServiceReference4_ELabLibServiceSoap_GetFtp(ByVal request As GetFtpRequest) As GetFtpResponse Implements ELabLibServiceSoap.GetFtp
            Return MyBase.Channel.GetFtp(request)
        End Function
        
        ''' <summary>
        ''' The settings string is returned as the service sent it; any splitting into fields is
        ''' left to the caller.
        ''' </summary>
        Public Function GetFtp(ByVal param As String) As String
            Dim inValue As GetFtpRequest = New GetFtpRequest()
            inValue.Body = New GetFtpRequestBody()
            ' param is the only input. GetFtpParse takes the same String, so moving a call between
            ' the two operations needs no change to the argument, only to how the returned text is
            ' read.
            inValue.Body.param = param
            Dim retVal As GetFtpResponse = CType(Me,ELabLibServiceSoap).GetFtp(inValue)
            Return retVal.Body.GetFtpResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function ServiceReference4_ELabLibServiceSoap_GetFtpAsync(ByVal request As GetFtpRequest) As System.Threading.Tasks.Task(Of GetFtpResponse) Implements ELabLibServiceSoap.GetFtpAsync
            Return MyBase.Channel.GetFtpAsync(request)
        End Function
        
        ''' <summary>
        ''' The settings text is at Body.GetFtpResult of the awaited response; the task value itself
        ''' is the wrapper.
        ''' </summary>
        Public Function GetFtpAsync(ByVal param As String) As System.Threading.Tasks.Task(Of GetFtpResponse)
            Dim inValue As GetFtpRequest = New GetFtpRequest()
            inValue.Body = New GetFtpRequestBody()
            inValue.Body.param = param
            Return CType(Me,ELabLibServiceSoap).GetFtpAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Renamed interface entry for GetFtpParse, under the single-argument rule.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function ServiceReference4_ELabLibServiceSoap_GetFtpParse(ByVal request As GetFtpParseRequest) As GetFtpParseResponse Implements ELabLibServiceSoap.GetFtpParse
            Return MyBase.Channel.GetFtpParse(request)
        End Function
        
        ''' <summary>
        ''' String in and String out, like GetFtp. The two differ only in the operation called, and
        ''' therefore in the text the service returns.
        ''' </summary>
        Public Function GetFtpParse(ByVal param As String) As String
            Dim inValue As GetFtpParseRequest = New GetFtpParseRequest()
            inValue.Body = New GetFtpParseRequestBody()
            inValue.Body.param = param
            Dim retVal As GetFtpParseResponse = CType(Me,ELabLibServiceSoap).GetFtpParse(inValue)
            Return retVal.Body.GetFtpParseResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function ServiceReference4_ELabLibServiceSoap_GetFtpParseAsync(ByVal request As GetFtpParseRequest) As System.Threading.Tasks.Task(Of GetFtpParseResponse) Implements ELabLibServiceSoap.GetFtpParseAsync
            Return MyBase.Channel.GetFtpParseAsync(request)
        End Function
        
        ''' <summary>
        ''' The Task yields GetFtpParseResponse, and the text is in its Body.GetFtpParseResult.
        ''' </summary>
        Public Function GetFtpParseAsync(ByVal param As String) As System.Threading.Tasks.Task(Of GetFtpParseResponse)
            Dim inValue As GetFtpParseRequest = New GetFtpParseRequest()
            inValue.Body = New GetFtpParseRequestBody()
            inValue.Body.param = param
            Return CType(Me,ELabLibServiceSoap).GetFtpParseAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Keeps the public name for the same reason as GetELabLibMasterKeyParse: the plain
        ''' overload takes two Strings, so a single request argument cannot be mistaken for it.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function GetAuth(ByVal request As GetAuthRequest) As GetAuthResponse Implements ELabLibServiceSoap.GetAuth
            Return MyBase.Channel.GetAuth(request)
        End Function
        
        ''' <summary>
        ''' The id and password go into the request body exactly as given, with no hashing or
        ''' encoding here. Their protection in transit depends only on the binding and address
        ''' chosen when this client was built.
        ''' </summary>
        Public Function GetAuth(ByVal id As String, ByVal password As String) As String
            Dim inValue As GetAuthRequest = New GetAuthRequest()
            inValue.Body = New GetAuthRequestBody()
            ' id and password are held only in this request's body object. No field of this client
            ' keeps them, so nothing remains on the instance once the call has finished.
            inValue.Body.id = id
            inValue.Body.password = password
            Dim retVal As GetAuthResponse = CType(Me,ELabLibServiceSoap).GetAuth(inValue)
            ' The answer comes back as a String. No value of that text is turned into an exception
            ' here, so whatever outcome it encodes has to be read by the caller.
            Return retVal.Body.GetAuthResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function GetAuthAsync(ByVal request As GetAuthRequest) As System.Threading.Tasks.Task(Of GetAuthResponse) Implements ELabLibServiceSoap.GetAuthAsync
            Return MyBase.Channel.GetAuthAsync(request)
        End Function
        
        ''' <summary>
        ''' The authentication answer is at Body.GetAuthResult of the awaited response, not in the
        ''' task value itself.
        ''' </summary>
        Public Function GetAuthAsync(ByVal id As String, ByVal password As String) As System.Threading.Tasks.Task(Of GetAuthResponse)
            ' id and password are placed in the body in the same order and form as in the
            ' synchronous overload.
            Dim inValue As GetAuthRequest = New GetAuthRequest()
            inValue.Body = New GetAuthRequestBody()
            inValue.Body.id = id
            inValue.Body.password = password
            Return CType(Me,ELabLibServiceSoap).GetAuthAsync(inValue)
        End Function
        
        ''' <summary>
        ''' The request-object member keeps its public name, because the plain overload takes four
        ''' Strings.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function GetLastONO(ByVal request As GetLastONORequest) As GetLastONOResponse Implements ELabLibServiceSoap.GetLastONO
            Return MyBase.Channel.GetLastONO(request)
        End Function
        
        ''' <summary>
        ''' cid, hosnum, cno and wno are all Strings bound by position. A call with two of them
        ''' swapped still compiles and sends the wrong identifiers. Empty or Nothing values are
        ''' passed on without any check.
        ''' </summary>
        Public Function GetLastONO(ByVal cid As String, ByVal hosnum As String, ByVal cno As String, ByVal wno As String) As String
            Dim inValue As GetLastONORequest = New GetLastONORequest()
            inValue.Body = New GetLastONORequestBody()
            ' For example, GetLastONO("A", "B", "C", "D") sets cid to "A", hosnum to "B", cno to
            ' "C" and wno to "D". The fields are filled strictly in parameter order.
            inValue.Body.cid = cid
            inValue.Body.hosnum = hosnum
            inValue.Body.cno = cno
            inValue.Body.wno = wno
            Dim retVal As GetLastONOResponse = CType(Me,ELabLibServiceSoap).GetLastONO(inValue)
            ' The result is text. Any numeric meaning the caller gives it needs its own
            ' conversion, along with its own handling of an empty string or Nothing.
            Return retVal.Body.GetLastONOResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function GetLastONOAsync(ByVal request As GetLastONORequest) As System.Threading.Tasks.Task(Of GetLastONOResponse) Implements ELabLibServiceSoap.GetLastONOAsync
            Return MyBase.Channel.GetLastONOAsync(request)
        End Function
        
        ''' <summary>
        ''' The order number is at Body.GetLastONOResult of the awaited response. The same
        ''' positional-argument rule as GetLastONO applies.
        ''' </summary>
        Public Function GetLastONOAsync(ByVal cid As String, ByVal hosnum As String, ByVal cno As String, ByVal wno As String) As System.Threading.Tasks.Task(Of GetLastONOResponse)
            ' The four identifiers are filled in the same positional order as the synchronous
            ' overload before the channel call starts.
            Dim inValue As GetLastONORequest = New GetLastONORequest()
            inValue.Body = New GetLastONORequestBody()
            inValue.Body.cid = cid
            inValue.Body.hosnum = hosnum
            inValue.Body.cno = cno
            inValue.Body.wno = wno
            Return CType(Me,ELabLibServiceSoap).GetLastONOAsync(inValue)
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function ServiceReference4_ELabLibServiceSoap_GetLastONOParse(ByVal request As GetLastONOParseRequest) As GetLastONOParseResponse Implements ELabLibServiceSoap.GetLastONOParse
            ' Renamed interface entry for GetLastONOParse, since its plain overload takes only
            ' strData.
            Return MyBase.Channel.GetLastONOParse(request)
        End Function
        
        ''' <summary>
        ''' Takes one preformatted string in place of the four identifiers that GetLastONO takes. It
        ''' is passed through untouched, so its layout is set by the service alone.
        ''' </summary>
        Public Function GetLastONOParse(ByVal strData As String) As String
            Dim inValue As GetLastONOParseRequest = New GetLastONOParseRequest()
            inValue.Body = New GetLastONOParseRequestBody()
            ' strData is the only field set in this body. None of the four identifiers that
            ' GetLastONO sends are filled here.
            inValue.Body.strData = strData
            Dim retVal As GetLastONOParseResponse = CType(Me,ELabLibServiceSoap).GetLastONOParse(inValue)
            Return retVal.Body.GetLastONOParseResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function ServiceReference4_ELabLibServiceSoap_GetLastONOParseAsync(ByVal request As GetLastONOParseRequest) As System.Threading.Tasks.Task(Of GetLastONOParseResponse) Implements ELabLibServiceSoap.GetLastONOParseAsync
            Return MyBase.Channel.GetLastONOParseAsync(request)
        End Function
        
        ''' <summary>
        ''' The awaited GetLastONOParseResponse carries the text at Body.GetLastONOParseResult.
        ''' </summary>
        Public Function GetLastONOParseAsync(ByVal strData As String) As System.Threading.Tasks.Task(Of GetLastONOParseResponse)
            Dim inValue As GetLastONOParseRequest = New GetLastONOParseRequest()
            inValue.Body = New GetLastONOParseRequestBody()
            inValue.Body.strData = strData
            Return CType(Me,ELabLibServiceSoap).GetLastONOParseAsync(inValue)
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function GetLastLibDate(ByVal request As GetLastLibDateRequest) As GetLastLibDateResponse Implements ELabLibServiceSoap.GetLastLibDate
            ' The name is kept because the plain overload takes no arguments.
            Return MyBase.Channel.GetLastLibDate(request)
        End Function
        
        ''' <summary>
        ''' The date comes back as text. No parsing or culture conversion happens here, so comparing
        ''' it with a local date is up to the caller.
        ''' </summary>
        Public Function GetLastLibDate() As String
            Dim inValue As GetLastLibDateRequest = New GetLastLibDateRequest()
            inValue.Body = New GetLastLibDateRequestBody()
            Dim retVal As GetLastLibDateResponse = CType(Me,ELabLibServiceSoap).GetLastLibDate(inValue)
            Return retVal.Body.GetLastLibDateResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function GetLastLibDateAsync(ByVal request As GetLastLibDateRequest) As System.Threading.Tasks.Task(Of GetLastLibDateResponse) Implements ELabLibServiceSoap.GetLastLibDateAsync
            Return MyBase.Channel.GetLastLibDateAsync(request)
        End Function
        
        ''' <summary>
        ''' Zero-argument Task form. The awaited wrapper holds the date text at
        ''' Body.GetLastLibDateResult, still unparsed.
        ''' </summary>
        Public Function GetLastLibDateAsync() As System.Threading.Tasks.Task(Of GetLastLibDateResponse)
            Dim inValue As GetLastLibDateRequest = New GetLastLibDateRequest()
            inValue.Body = New GetLastLibDateRequestBody()
            Return CType(Me,ELabLibServiceSoap).GetLastLibDateAsync(inValue)
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function ServiceReference4_ELabLibServiceSoap_HRequestServerSend(ByVal request As HRequestServerSendRequest) As HRequestServerSendResponse Implements ELabLibServiceSoap.HRequestServerSend
            ' Renamed interface entry for HRequestServerSend, because its plain overload takes the
            ' single requestXml String.
            Return MyBase.Channel.HRequestServerSend(request)
        End Function
        
        ''' <summary>
        ''' The Integer is the service's own return code, handed back unchanged. No value is turned
        ''' into an exception here, so a caller that ignores it cannot tell an accepted request from
        ''' a rejected one.
        ''' </summary>
        Public Function HRequestServerSend(ByVal requestXml As String) As Integer
            Dim inValue As HRequestServerSendRequest = New HRequestServerSendRequest()
            inValue.Body = New HRequestServerSendRequestBody()
            ' requestXml is a String, not an XML type, so nothing here checks that it is
            ' well-formed. Characters that XML reserves are escaped by the serializer when the
            ' body is written, so the service receives the same text the caller passed.
            inValue.Body.requestXml = requestXml
            Dim retVal As HRequestServerSendResponse = CType(Me,ELabLibServiceSoap).HRequestServerSend(inValue)
            ' The Integer from HRequestServerSendResult is returned unchanged, whatever its value,
            ' zero and negatives included.
            Return retVal.Body.HRequestServerSendResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function ServiceReference4_ELabLibServiceSoap_HRequestServerSendAsync(ByVal request As HRequestServerSendRequest) As System.Threading.Tasks.Task(Of HRequestServerSendResponse) Implements ELabLibServiceSoap.HRequestServerSendAsync
            Return MyBase.Channel.HRequestServerSendAsync(request)
        End Function
        
        ''' <summary>
        ''' The return code is at Body.HRequestServerSendResult of the awaited response.
        ''' </summary>
        Public Function HRequestServerSendAsync(ByVal requestXml As String) As System.Threading.Tasks.Task(Of HRequestServerSendResponse)
            ' requestXml is set just as in the synchronous overload. The awaited wrapper carries
            ' an Integer, not text, in Body.HRequestServerSendResult.
            Dim inValue As HRequestServerSendRequest = New HRequestServerSendRequest()
            inValue.Body = New HRequestServerSendRequestBody()
            inValue.Body.requestXml = requestXml
            Return CType(Me,ELabLibServiceSoap).HRequestServerSendAsync(inValue)
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function ServiceReference4_ELabLibServiceSoap_HRequestServerSendParse(ByVal request As HRequestServerSendParseRequest) As HRequestServerSendParseResponse Implements ELabLibServiceSoap.HRequestServerSendParse
            ' Renamed interface entry for HRequestServerSendParse, under the single-argument rule.
            Return MyBase.Channel.HRequestServerSendParse(request)
        End Function
        
        ''' <summary>
        ''' The Parse variant takes requestStr and returns a String, while HRequestServerSend takes
        ''' requestXml and returns an Integer. Callers cannot swap one for the other without
        ''' changing how they read the result.
        ''' </summary>
        Public Function HRequestServerSendParse(ByVal requestStr As String) As String
            Dim inValue As HRequestServerSendParseRequest = New HRequestServerSendParseRequest()
            inValue.Body = New HRequestServerSendParseRequestBody()
            ' requestStr is the only field set. No requestXml field is filled on this body, so a
            ' caller cannot reuse the Integer-returning path by passing the same String here.
            inValue.Body.requestStr = requestStr
            Dim retVal As HRequestServerSendParseResponse = CType(Me,ELabLibServiceSoap).HRequestServerSendParse(inValue)
            Return retVal.Body.HRequestServerSendParseResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function ServiceReference4_ELabLibServiceSoap_HRequestServerSendParseAsync(ByVal request As HRequestServerSendParseRequest) As System.Threading.Tasks.Task(Of HRequestServerSendParseResponse) Implements ELabLibServiceSoap.HRequestServerSendParseAsync
            Return MyBase.Channel.HRequestServerSendParseAsync(request)
        End Function
        
        ''' <summary>
        ''' The awaited HRequestServerSendParseResponse holds text at
        ''' Body.HRequestServerSendParseResult.
        ''' </summary>
        Public Function HRequestServerSendParseAsync(ByVal requestStr As String) As System.Threading.Tasks.Task(Of HRequestServerSendParseResponse)
            Dim inValue As HRequestServerSendParseRequest = New HRequestServerSendParseRequest()
            inValue.Body = New HRequestServerSendParseRequestBody()
            inValue.Body.requestStr = requestStr
            Return CType(Me,ELabLibServiceSoap).HRequestServerSendParseAsync(inValue)
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function HRequestCancel(ByVal request As HRequestCancelRequest) As HRequestCancelResponse Implements ELabLibServiceSoap.HRequestCancel
            ' The request-object member keeps its public name, because the plain overload takes
            ' five Strings.
            Return MyBase.Channel.HRequestCancel(request)
        End Function
        
        ''' <summary>
        ''' Five positional Strings identify the order to cancel, with oNo last. Swapping any two
        ''' compiles silently. The Integer the service returns is handed back without
        ''' interpretation, so the caller must check it; a non-throwing call does not prove the
        ''' cancel took effect.
        ''' </summary>
        Public Function HRequestCancel(ByVal cId As String, ByVal hosNum As String, ByVal cNo As String, ByVal wNo As String, ByVal oNo As String) As Integer
            Dim inValue As HRequestCancelRequest = New HRequestCancelRequest()
            inValue.Body = New HRequestCancelRequestBody()
            inValue.Body.cId = cId
            inValue.Body.hosNum = hosNum
            inValue.Body.cNo = cNo
            inValue.Body.wNo = wNo
            ' oNo follows the same four identifiers that GetLastONO takes, in the same order.
            ' Their names differ from GetLastONO's only in letter case, which VB ignores, so a
            ' named-argument call written for GetLastONO binds the same way here.
            inValue.Body.oNo = oNo
            Dim retVal As HRequestCancelResponse = CType(Me,ELabLibServiceSoap).HRequestCancel(inValue)
            Return retVal.Body.HRequestCancelResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function HRequestCancelAsync(ByVal request As HRequestCancelRequest) As System.Threading.Tasks.Task(Of HRequestCancelResponse) Implements ELabLibServiceSoap.HRequestCancelAsync
            Return MyBase.Channel.HRequestCancelAsync(request)
        End Function
        
        ''' <summary>
        ''' The Integer code is at Body.HRequestCancelResult of the awaited response and still needs
        ''' checking.
        ''' </summary>
        Public Function HRequestCancelAsync(ByVal cId As String, ByVal hosNum As String, ByVal cNo As String, ByVal wNo As String, ByVal oNo As String) As System.Threading.Tasks.Task(Of HRequestCancelResponse)
            ' Five Strings are placed in the body in parameter order, with oNo last, matching the
            ' synchronous overload.
            Dim inValue As HRequestCancelRequest = New HRequestCancelRequest()
            inValue.Body = New HRequestCancelRequestBody()
            inValue.Body.cId = cId
            inValue.Body.hosNum = hosNum
            inValue.Body.cNo = cNo
            inValue.Body.wNo = wNo
            inValue.Body.oNo = oNo
            Return CType(Me,ELabLibServiceSoap).HRequestCancelAsync(inValue)
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function ServiceReference4_ELabLibServiceSoap_HRequestCancelParse(ByVal request As HRequestCancelParseRequest) As HRequestCancelParseResponse Implements ELabLibServiceSoap.HRequestCancelParse
            ' Renamed interface entry for HRequestCancelParse, since its plain overload takes only
            ' strData.
            Return MyBase.Channel.HRequestCancelParse(request)
        End Function
        
        ''' <summary>
        ''' Takes one preformatted string instead of the five identifiers of HRequestCancel, and
        ''' answers with text rather than an Integer code.
        ''' </summary>
        Public Function HRequestCancelParse(ByVal strData As String) As String
            Dim inValue As HRequestCancelParseRequest = New HRequestCancelParseRequest()
            inValue.Body = New HRequestCancelParseRequestBody()
            ' As with GetLastONOParse, strData is the only field in the body, and its layout is
            ' whatever the service expects.
            inValue.Body.strData = strData
            Dim retVal As HRequestCancelParseResponse = CType(Me,ELabLibServiceSoap).HRequestCancelParse(inValue)
            Return retVal.Body.HRequestCancelParseResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function ServiceReference4_ELabLibServiceSoap_HRequestCancelParseAsync(ByVal request As HRequestCancelParseRequest) As System.Threading.Tasks.Task(Of HRequestCancelParseResponse) Implements ELabLibServiceSoap.HRequestCancelParseAsync
            Return MyBase.Channel.HRequestCancelParseAsync(request)
        End Function
        
        ''' <summary>
        ''' The awaited HRequestCancelParseResponse carries text at Body.HRequestCancelParseResult,
        ''' not an Integer code.
        ''' </summary>
        Public Function HRequestCancelParseAsync(ByVal strData As String) As System.Threading.Tasks.Task(Of HRequestCancelParseResponse)
            Dim inValue As HRequestCancelParseRequest = New HRequestCancelParseRequest()
            inValue.Body = New HRequestCancelParseRequestBody()
            inValue.Body.strData = strData
            Return CType(Me,ELabLibServiceSoap).HRequestCancelParseAsync(inValue)
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function SRequestCancelServerReceive(ByVal request As SRequestCancelServerReceiveRequest) As SRequestCancelServerReceiveResponse Implements ELabLibServiceSoap.SRequestCancelServerReceive
            ' The request-object member keeps its public name, because the plain overload takes
            ' three Strings.
            Return MyBase.Channel.SRequestCancelServerReceive(request)
        End Function
        
        ''' <summary>
        ''' date1 and date2 are sent exactly as the caller wrote them. There is no parsing, no check
        ''' that date1 comes before date2, and no culture conversion. The range bounds and their
        ''' text format must already match what the service expects.
        ''' </summary>
        Public Function SRequestCancelServerReceive(ByVal sCid As String, ByVal date1 As String, ByVal date2 As String) As String
            Dim inValue As SRequestCancelServerReceiveRequest = New SRequestCancelServerReceiveRequest()
            inValue.Body = New SRequestCancelServerReceiveRequestBody()
            inValue.Body.sCid = sCid
            ' For example, with date1 = "B" and date2 = "A" the pair is sent in exactly that
            ' order. The service, not this client, decides what a reversed range returns.
            inValue.Body.date1 = date1
            inValue.Body.date2 = date2
            Dim retVal As SRequestCancelServerReceiveResponse = CType(Me,ELabLibServiceSoap).SRequestCancelServerReceive(inValue)
            Return retVal.Body.SRequestCancelServerReceiveResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function SRequestCancelServerReceiveAsync(ByVal request As SRequestCancelServerReceiveRequest) As System.Threading.Tasks.Task(Of SRequestCancelServerReceiveResponse) Implements ELabLibServiceSoap.SRequestCancelServerReceiveAsync
            Return MyBase.Channel.SRequestCancelServerReceiveAsync(request)
        End Function
        
        ''' <summary>
        ''' sCid, date1 and date2 are filled in the same order as the synchronous overload.
        ''' </summary>
        Public Function SRequestCancelServerReceiveAsync(ByVal sCid As String, ByVal date1 As String, ByVal date2 As String) As System.Threading.Tasks.Task(Of SRequestCancelServerReceiveResponse)
            Dim inValue As SRequestCancelServerReceiveRequest = New SRequestCancelServerReceiveRequest()
            inValue.Body = New SRequestCancelServerReceiveRequestBody()
            inValue.Body.sCid = sCid
            inValue.Body.date1 = date1
            inValue.Body.date2 = date2
            Return CType(Me,ELabLibServiceSoap).SRequestCancelServerReceiveAsync(inValue)
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function SRequestServerReceive(ByVal request As SRequestServerReceiveRequest) As SRequestServerReceiveResponse Implements ELabLibServiceSoap.SRequestServerReceive
            ' The name is kept, since the plain overload takes four Strings.
            Return MyBase.Channel.SRequestServerReceive(request)
        End Function
        
        ''' <summary>
        ''' Same leading arguments as SRequestCancelServerReceive, plus status as a fourth String
        ''' after the dates. status is passed through as text; an empty string and Nothing are sent
        ''' as given.
        ''' </summary>
        Public Function SRequestServerReceive(ByVal sCid As String, ByVal date1 As String, ByVal date2 As String, ByVal status As String) As String
            Dim inValue As SRequestServerReceiveRequest = New SRequestServerReceiveRequest()
            inValue.Body = New SRequestServerReceiveRequestBody()
            inValue.Body.sCid = sCid
            inValue.Body.date1 = date1
            inValue.Body.date2 = date2
            ' status is written last. It is the only field here that SRequestCancelServerReceive's
            ' body does not carry.
            inValue.Body.status = status
            Dim retVal As SRequestServerReceiveResponse = CType(Me,ELabLibServiceSoap).SRequestServerReceive(inValue)
            Return retVal.Body.SRequestServerReceiveResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function SRequestServerReceiveAsync(ByVal request As SRequestServerReceiveRequest) As System.Threading.Tasks.Task(Of SRequestServerReceiveResponse) Implements ELabLibServiceSoap.SRequestServerReceiveAsync
            Return MyBase.Channel.SRequestServerReceiveAsync(request)
        End Function
        
        ''' <summary>
        ''' The same four positional Strings are used as in the synchronous overload. The text is at
        ''' Body.SRequestServerReceiveResult of the awaited response.
        ''' </summary>
        Public Function SRequestServerReceiveAsync(ByVal sCid As String, ByVal date1 As String, ByVal date2 As String, ByVal status As String) As System.Threading.Tasks.Task(Of SRequestServerReceiveResponse)
            Dim inValue As SRequestServerReceiveRequest = New SRequestServerReceiveRequest()
            inValue.Body = New SRequestServerReceiveRequestBody()
            inValue.Body.sCid = sCid
            inValue.Body.date1 = date1
            inValue.Body.date2 = date2
            inValue.Body.status = status
            Return CType(Me,ELabLibServiceSoap).SRequestServerReceiveAsync(inValue)
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function SRequestServerReceiveHospital(ByVal request As SRequestServerReceiveHospitalRequest) As SRequestServerReceiveHospitalResponse Implements ELabLibServiceSoap.SRequestServerReceiveHospital
            Return MyBase.Channel.SRequestServerReceiveHospital(request)
        End Function
        
        ''' <summary>
        ''' Adds sHosNum between sCid and the dates. Moving a call over from SRequestServerReceive
        ''' shifts every later argument one place to the right, and because all five are Strings the
        ''' compiler will not catch a missed shift.
        ''' </summary>
        Public Function SRequestServerReceiveHospital(ByVal sCid As String, ByVal sHosNum As String, ByVal date1 As String, ByVal date2 As String, ByVal status As String) As String
            Dim inValue As SRequestServerReceiveHospitalRequest = New SRequestServerReceiveHospitalRequest()
            inValue.Body = New SRequestServerReceiveHospitalRequestBody()
            inValue.Body.sCid = sCid
            ' For example, turning SRequestServerReceive(c, d1, d2, s) into
            ' SRequestServerReceiveHospital(c, d1, d2, s, x) by appending a fifth value compiles.
            ' It then sends d1 as sHosNum, d2 as date1, s as date2 and x as status.
            inValue.Body.sHosNum = sHosNum
            inValue.Body.date1 = date1
            inValue.Body.date2 = date2
            inValue.Body.status = status
            Dim retVal As SRequestServerReceiveHospitalResponse = CType(Me,ELabLibServiceSoap).SRequestServerReceiveHospital(inValue)
            Return retVal.Body.SRequestServerReceiveHospitalResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function SRequestServerReceiveHospitalAsync(ByVal request As SRequestServerReceiveHospitalRequest) As System.Threading.Tasks.Task(Of SRequestServerReceiveHospitalResponse) Implements ELabLibServiceSoap.SRequestServerReceiveHospitalAsync
            Return MyBase.Channel.SRequestServerReceiveHospitalAsync(request)
        End Function
        
        ''' <summary>
        ''' The five Strings fill the body in the same order as the synchronous overload, with
        ''' sHosNum second.
        ''' </summary>
        Public Function SRequestServerReceiveHospitalAsync(ByVal sCid As String, ByVal sHosNum As String, ByVal date1 As String, ByVal date2 As String, ByVal status As String) As System.Threading.Tasks.Task(Of SRequestServerReceiveHospitalResponse)
            Dim inValue As SRequestServerReceiveHospitalRequest = New SRequestServerReceiveHospitalRequest()
            inValue.Body = New SRequestServerReceiveHospitalRequestBody()
            inValue.Body.sCid = sCid
            inValue.Body.sHosNum = sHosNum
            inValue.Body.date1 = date1
            inValue.Body.date2 = date2
            inValue.Body.status = status
            Return CType(Me,ELabLibServiceSoap).SRequestServerReceiveHospitalAsync(inValue)
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function HResultServerReceive(ByVal request As HResultServerReceiveRequest) As HResultServerReceiveResponse Implements ELabLibServiceSoap.HResultServerReceive
            ' The request-object member keeps its public name, because the plain overload takes
            ' four Strings.
            Return MyBase.Channel.HResultServerReceive(request)
        End Function
        
        ''' <summary>
        ''' Keyed by hosNum rather than sCid, with the same dates-then-status layout as the S-side
        ''' receive calls. Date text is not validated here.
        ''' </summary>
        Public Function HResultServerReceive(ByVal hosNum As String, ByVal date1 As String, ByVal date2 As String, ByVal status As String) As String
            Dim inValue As HResultServerReceiveRequest = New HResultServerReceiveRequest()
            inValue.Body = New HResultServerReceiveRequestBody()
            ' hosNum takes the first slot that sCid occupies in the S-side calls. A call copied
            ' from SRequestServerReceive therefore still compiles, but sends its first value as
            ' hosNum.
            inValue.Body.hosNum = hosNum
            inValue.Body.date1 = date1
            inValue.Body.date2 = date2
            inValue.Body.status = status
            Dim retVal As HResultServerReceiveResponse = CType(Me,ELabLibServiceSoap).HResultServerReceive(inValue)
            Return retVal.Body.HResultServerReceiveResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function HResultServerReceiveAsync(ByVal request As HResultServerReceiveRequest) As System.Threading.Tasks.Task(Of HResultServerReceiveResponse) Implements ELabLibServiceSoap.HResultServerReceiveAsync
            Return MyBase.Channel.HResultServerReceiveAsync(request)
        End Function
        
        ''' <summary>
        ''' The Task form fills the same four fields, hosNum first. The text is at
        ''' Body.HResultServerReceiveResult of the awaited response.
        ''' </summary>
        Public Function HResultServerReceiveAsync(ByVal hosNum As String, ByVal date1 As String, ByVal date2 As String, ByVal status As String) As System.Threading.Tasks.Task(Of HResultServerReceiveResponse)
            Dim inValue As HResultServerReceiveRequest = New HResultServerReceiveRequest()
            inValue.Body = New HResultServerReceiveRequestBody()
            inValue.Body.hosNum = hosNum
            inValue.Body.date1 = date1
            inValue.Body.date2 = date2
            inValue.Body.status = status
            Return CType(Me,ELabLibServiceSoap).HResultServerReceiveAsync(inValue)
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function HResultServerReceiveParse(ByVal request As HResultServerReceiveParseRequest) As HResultServerReceiveParseResponse Implements ELabLibServiceSoap.HResultServerReceiveParse
            ' The name is kept for the same four-argument reason as HResultServerReceive.
            Return MyBase.Channel.HResultServerReceiveParse(request)
        End Function
        
        ''' <summary>
        ''' Takes the same four arguments in the same order as HResultServerReceive. Only the
        ''' operation called, and so the shape of the returned text, differs; the choice between
        ''' them is not checked by the compiler.
        ''' </summary>
        Public Function HResultServerReceiveParse(ByVal hosNum As String, ByVal date1 As String, ByVal date2 As String, ByVal status As String) As String
            Dim inValue As HResultServerReceiveParseRequest = New HResultServerReceiveParseRequest()
            inValue.Body = New HResultServerReceiveParseRequestBody()
            ' Every field is set exactly as in HResultServerReceive. Only the request type, and so
            ' the operation, differs.
            inValue.Body.hosNum = hosNum
            inValue.Body.date1 = date1
            inValue.Body.date2 = date2
            inValue.Body.status = status
            Dim retVal As HResultServerReceiveParseResponse = CType(Me,ELabLibServiceSoap).HResultServerReceiveParse(inValue)
            Return retVal.Body.HResultServerReceiveParseResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function HResultServerReceiveParseAsync(ByVal request As HResultServerReceiveParseRequest) As System.Threading.Tasks.Task(Of HResultServerReceiveParseResponse) Implements ELabLibServiceSoap.HResultServerReceiveParseAsync
            Return MyBase.Channel.HResultServerReceiveParseAsync(request)
        End Function
        
        ''' <summary>
        ''' The awaited HResultServerReceiveParseResponse carries its text at
        ''' Body.HResultServerReceiveParseResult.
        ''' </summary>
        Public Function HResultServerReceiveParseAsync(ByVal hosNum As String, ByVal date1 As String, ByVal date2 As String, ByVal status As String) As System.Threading.Tasks.Task(Of HResultServerReceiveParseResponse)
            Dim inValue As HResultServerReceiveParseRequest = New HResultServerReceiveParseRequest()
            inValue.Body = New HResultServerReceiveParseRequestBody()
            inValue.Body.hosNum = hosNum
            inValue.Body.date1 = date1
            inValue.Body.date2 = date2
            inValue.Body.status = status
            Return CType(Me,ELabLibServiceSoap).HResultServerReceiveParseAsync(inValue)
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function HResultServerReceivePatient(ByVal request As HResultServerReceivePatientRequest) As HResultServerReceivePatientResponse Implements ELabLibServiceSoap.HResultServerReceivePatient
            ' The request-object member keeps its public name, because the plain overload takes
            ' three Strings.
            Return MyBase.Channel.HResultServerReceivePatient(request)
        End Function
        
        ''' <summary>
        ''' Selects by hospital number plus Cno and Wno instead of a date range. The upper-case
        ''' parameter names matter only to callers using named arguments; the values bind by
        ''' position.
        ''' </summary>
        Public Function HResultServerReceivePatient(ByVal hosNum As String, ByVal Cno As String, ByVal Wno As String) As String
            Dim inValue As HResultServerReceivePatientRequest = New HResultServerReceivePatientRequest()
            inValue.Body = New HResultServerReceivePatientRequestBody()
            inValue.Body.hosNum = hosNum
            ' Cno and Wno differ from GetLastONO's cno and wno only in letter case. VB ignores
            ' case when it matches named arguments.
            inValue.Body.Cno = Cno
            inValue.Body.Wno = Wno
            Dim retVal As HResultServerReceivePatientResponse = CType(Me,ELabLibServiceSoap).HResultServerReceivePatient(inValue)
            Return retVal.Body.HResultServerReceivePatientResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function HResultServerReceivePatientAsync(ByVal request As HResultServerReceivePatientRequest) As System.Threading.Tasks.Task(Of HResultServerReceivePatientResponse) Implements ELabLibServiceSoap.HResultServerReceivePatientAsync
            Return MyBase.Channel.HResultServerReceivePatientAsync(request)
        End Function
        
        ''' <summary>
        ''' hosNum, Cno and Wno go into the body in the same order as the synchronous overload.
        ''' </summary>
        Public Function HResultServerReceivePatientAsync(ByVal hosNum As String, ByVal Cno As String, ByVal Wno As String) As System.Threading.Tasks.Task(Of HResultServerReceivePatientResponse)
            Dim inValue As HResultServerReceivePatientRequest = New HResultServerReceivePatientRequest()
            inValue.Body = New HResultServerReceivePatientRequestBody()
            inValue.Body.hosNum = hosNum
            inValue.Body.Cno = Cno
            inValue.Body.Wno = Wno
            Return CType(Me,ELabLibServiceSoap).HResultServerReceivePatientAsync(inValue)
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function HResultServerReceivePatientParse(ByVal request As HResultServerReceivePatientParseRequest) As HResultServerReceivePatientParseResponse Implements ELabLibServiceSoap.HResultServerReceivePatientParse
            Return MyBase.Channel.HResultServerReceivePatientParse(request)
        End Function
        
        ''' <summary>
        ''' Same three positional Strings as HResultServerReceivePatient; only the operation called
        ''' differs.
        ''' </summary>
        Public Function HResultServerReceivePatientParse(ByVal hosNum As String, ByVal Cno As String, ByVal Wno As String) As String
            Dim inValue As HResultServerReceivePatientParseRequest = New HResultServerReceivePatientParseRequest()
            inValue.Body = New HResultServerReceivePatientParseRequestBody()
            ' The body is filled exactly as for HResultServerReceivePatient, just with the Parse
            ' request type.
            inValue.Body.hosNum = hosNum
            inValue.Body.Cno = Cno
            inValue.Body.Wno = Wno
            Dim retVal As HResultServerReceivePatientParseResponse = CType(Me,ELabLibServiceSoap).HResultServerReceivePatientParse(inValue)
            Return retVal.Body.HResultServerReceivePatientParseResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function HResultServerReceivePatientParseAsync(ByVal request As HResultServerReceivePatientParseRequest) As System.Threading.Tasks.Task(Of HResultServerReceivePatientParseResponse) Implements ELabLibServiceSoap.HResultServerReceivePatientParseAsync
            Return MyBase.Channel.HResultServerReceivePatientParseAsync(request)
        End Function
        
        ''' <summary>
        ''' The awaited HResultServerReceivePatientParseResponse holds the text at
        ''' Body.HResultServerReceivePatientParseResult.
        ''' </summary>
        Public Function HResultServerReceivePatientParseAsync(ByVal hosNum As String, ByVal Cno As String, ByVal Wno As String) As System.Threading.Tasks.Task(Of HResultServerReceivePatientParseResponse)
            Dim inValue As HResultServerReceivePatientParseRequest = New HResultServerReceivePatientParseRequest()
            inValue.Body = New HResultServerReceivePatientParseRequestBody()
            inValue.Body.hosNum = hosNum
            inValue.Body.Cno = Cno
            inValue.Body.Wno = Wno
            Return CType(Me,ELabLibServiceSoap).HResultServerReceivePatientParseAsync(inValue)
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function ServiceReference4_ELabLibServiceSoap_HResultServerUpdate(ByVal request As HResultServerUpdateRequest) As HResultServerUpdateResponse Implements ELabLibServiceSoap.HResultServerUpdate
            ' Renamed interface entry for HResultServerUpdate, because its plain overload takes
            ' the single requestXml String.
            Return MyBase.Channel.HResultServerUpdate(request)
        End Function
        
        ''' <summary>
        ''' Integer return code from the service, passed back unchanged; the caller has to act on
        ''' it.
        ''' </summary>
        Public Function HResultServerUpdate(ByVal requestXml As String) As Integer
            Dim inValue As HResultServerUpdateRequest = New HResultServerUpdateRequest()
            inValue.Body = New HResultServerUpdateRequestBody()
            ' requestXml is sent as plain text with no check that it is well-formed. The Integer
            ' that comes back is the only sign of how the service handled it.
            inValue.Body.requestXml = requestXml
            Dim retVal As HResultServerUpdateResponse = CType(Me,ELabLibServiceSoap).HResultServerUpdate(inValue)
            Return retVal.Body.HResultServerUpdateResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function ServiceReference4_ELabLibServiceSoap_HResultServerUpdateAsync(ByVal request As HResultServerUpdateRequest) As System.Threading.Tasks.Task(Of HResultServerUpdateResponse) Implements ELabLibServiceSoap.HResultServerUpdateAsync
            Return MyBase.Channel.HResultServerUpdateAsync(request)
        End Function
        
        ''' <summary>
        ''' The awaited HResultServerUpdateResponse carries the Integer code at
        ''' Body.HResultServerUpdateResult.
        ''' </summary>
        Public Function HResultServerUpdateAsync(ByVal requestXml As String) As System.Threading.Tasks.Task(Of HResultServerUpdateResponse)
            Dim inValue As HResultServerUpdateRequest = New HResultServerUpdateRequest()
            inValue.Body = New HResultServerUpdateRequestBody()
            inValue.Body.requestXml = requestXml
            Return CType(Me,ELabLibServiceSoap).HResultServerUpdateAsync(inValue)
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function ServiceReference4_ELabLibServiceSoap_HResultServerUpdateParse(ByVal request As HResultServerUpdateParseRequest) As HResultServerUpdateParseResponse Implements ELabLibServiceSoap.HResultServerUpdateParse
            ' Renamed interface entry for HResultServerUpdateParse, under the single-argument
            ' rule.
            Return MyBase.Channel.HResultServerUpdateParse(request)
        End Function
        
        ''' <summary>
        ''' String-in, String-out counterpart of HResultServerUpdate. The result is text to read,
        ''' not a code to compare.
        ''' </summary>
        Public Function HResultServerUpdateParse(ByVal requestStr As String) As String
            Dim inValue As HResultServerUpdateParseRequest = New HResultServerUpdateParseRequest()
            inValue.Body = New HResultServerUpdateParseRequestBody()
            ' requestStr is the only field set. A document meant for HResultServerUpdate is not
            ' routed there by passing it here.
            inValue.Body.requestStr = requestStr
            Dim retVal As HResultServerUpdateParseResponse = CType(Me,ELabLibServiceSoap).HResultServerUpdateParse(inValue)
            Return retVal.Body.HResultServerUpdateParseResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function ServiceReference4_ELabLibServiceSoap_HResultServerUpdateParseAsync(ByVal request As HResultServerUpdateParseRequest) As System.Threading.Tasks.Task(Of HResultServerUpdateParseResponse) Implements ELabLibServiceSoap.HResultServerUpdateParseAsync
            Return MyBase.Channel.HResultServerUpdateParseAsync(request)
        End Function
        
        ''' <summary>
        ''' The text is at Body.HResultServerUpdateParseResult of the awaited response.
        ''' </summary>
        Public Function HResultServerUpdateParseAsync(ByVal requestStr As String) As System.Threading.Tasks.Task(Of HResultServerUpdateParseResponse)
            Dim inValue As HResultServerUpdateParseRequest = New HResultServerUpdateParseRequest()
            inValue.Body = New HResultServerUpdateParseRequestBody()
            inValue.Body.requestStr = requestStr
            Return CType(Me,ELabLibServiceSoap).HResultServerUpdateParseAsync(inValue)
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function ServiceReference4_ELabLibServiceSoap_SResultServerSend(ByVal request As SResultServerSendRequest) As SResultServerSendResponse Implements ELabLibServiceSoap.SResultServerSend
            ' Renamed interface entry for SResultServerSend, since its plain overload takes the
            ' single resultXml String.
            Return MyBase.Channel.SResultServerSend(request)
        End Function
        
        ''' <summary>
        ''' Integer return code for the submitted result document, not checked here.
        ''' </summary>
        Public Function SResultServerSend(ByVal resultXml As String) As Integer
            Dim inValue As SResultServerSendRequest = New SResultServerSendRequest()
            inValue.Body = New SResultServerSendRequestBody()
            ' The field is resultXml, not requestXml, which matches the argument name. The String
            ' goes out without any well-formedness check.
            inValue.Body.resultXml = resultXml
            Dim retVal As SResultServerSendResponse = CType(Me,ELabLibServiceSoap).SResultServerSend(inValue)
            Return retVal.Body.SResultServerSendResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function ServiceReference4_ELabLibServiceSoap_SResultServerSendAsync(ByVal request As SResultServerSendRequest) As System.Threading.Tasks.Task(Of SResultServerSendResponse) Implements ELabLibServiceSoap.SResultServerSendAsync
            Return MyBase.Channel.SResultServerSendAsync(request)
        End Function
        
        ''' <summary>
        ''' The return code is at Body.SResultServerSendResult of the awaited response.
        ''' </summary>
        Public Function SResultServerSendAsync(ByVal resultXml As String) As System.Threading.Tasks.Task(Of SResultServerSendResponse)
            Dim inValue As SResultServerSendRequest = New SResultServerSendRequest()
            inValue.Body = New SResultServerSendRequestBody()
            inValue.Body.resultXml = resultXml
            Return CType(Me,ELabLibServiceSoap).SResultServerSendAsync(inValue)
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function ServiceReference4_ELabLibServiceSoap_HLabLibMapServerSend(ByVal request As HLabLibMapServerSendRequest) As HLabLibMapServerSendResponse Implements ELabLibServiceSoap.HLabLibMapServerSend
            ' Renamed interface entry for HLabLibMapServerSend, because its plain overload takes
            ' one String.
            Return MyBase.Channel.HLabLibMapServerSend(request)
        End Function
        
        ''' <summary>
        ''' Sends the mapping document as a single string; the Integer reply is handed back
        ''' unexamined.
        ''' </summary>
        Public Function HLabLibMapServerSend(ByVal requestXml As String) As Integer
            Dim inValue As HLabLibMapServerSendRequest = New HLabLibMapServerSendRequest()
            inValue.Body = New HLabLibMapServerSendRequestBody()
            ' The mapping document travels as one String in requestXml. Its size is bounded only
            ' by the message limits of the binding in use.
            inValue.Body.requestXml = requestXml
            Dim retVal As HLabLibMapServerSendResponse = CType(Me,ELabLibServiceSoap).HLabLibMapServerSend(inValue)
            Return retVal.Body.HLabLibMapServerSendResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function ServiceReference4_ELabLibServiceSoap_HLabLibMapServerSendAsync(ByVal request As HLabLibMapServerSendRequest) As System.Threading.Tasks.Task(Of HLabLibMapServerSendResponse) Implements ELabLibServiceSoap.HLabLibMapServerSendAsync
            Return MyBase.Channel.HLabLibMapServerSendAsync(request)
        End Function
        
        ''' <summary>
        ''' The awaited HLabLibMapServerSendResponse carries the Integer at
        ''' Body.HLabLibMapServerSendResult.
        ''' </summary>
        Public Function HLabLibMapServerSendAsync(ByVal requestXml As String) As System.Threading.Tasks.Task(Of HLabLibMapServerSendResponse)
            Dim inValue As HLabLibMapServerSendRequest = New HLabLibMapServerSendRequest()
            inValue.Body = New HLabLibMapServerSendRequestBody()
            inValue.Body.requestXml = requestXml
            Return CType(Me,ELabLibServiceSoap).HLabLibMapServerSendAsync(inValue)
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function ServiceReference4_ELabLibServiceSoap_HLabLibMapServerSendParse(ByVal request As HLabLibMapServerSendParseRequest) As HLabLibMapServerSendParseResponse Implements ELabLibServiceSoap.HLabLibMapServerSendParse
            ' Renamed interface entry for HLabLibMapServerSendParse, under the single-argument
            ' rule.
            Return MyBase.Channel.HLabLibMapServerSendParse(request)
        End Function
        
        ''' <summary>
        ''' Takes requestStr and returns text, unlike HLabLibMapServerSend, which takes requestXml
        ''' and returns an Integer.
        ''' </summary>
        Public Function HLabLibMapServerSendParse(ByVal requestStr As String) As String
            Dim inValue As HLabLibMapServerSendParseRequest = New HLabLibMapServerSendParseRequest()
            inValue.Body = New HLabLibMapServerSendParseRequestBody()
            ' requestStr is the only field in this body. The Integer-returning
            ' HLabLibMapServerSend is a separate operation.
            inValue.Body.requestStr = requestStr
            Dim retVal As HLabLibMapServerSendParseResponse = CType(Me,ELabLibServiceSoap).HLabLibMapServerSendParse(inValue)
            Return retVal.Body.HLabLibMapServerSendParseResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function ServiceReference4_ELabLibServiceSoap_HLabLibMapServerSendParseAsync(ByVal request As HLabLibMapServerSendParseRequest) As System.Threading.Tasks.Task(Of HLabLibMapServerSendParseResponse) Implements ELabLibServiceSoap.HLabLibMapServerSendParseAsync
            Return MyBase.Channel.HLabLibMapServerSendParseAsync(request)
        End Function
        
        Public Function HLabLibMapServerSendParseAsync(ByVal requestStr As String) As System.Threading.Tasks.Task(Of HLabLibMapServerSendParseResponse)
            Dim inValue As HLabLibMapServerSendParseRequest = New HLabLibMapServerSendParseRequest()
            inValue.Body = New HLabLibMapServerSendParseRequestBody()
            inValue.Body.requestStr = requestStr
            Return CType(Me,ELabLibServiceSoap).HLabLibMapServerSendParseAsync(inValue)
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function ServiceReference4_ELabLibServiceSoap_SLabLibMapServerReceive(ByVal request As SLabLibMapServerReceiveRequest) As SLabLibMapServerReceiveResponse Implements ELabLibServiceSoap.SLabLibMapServerReceive
            ' Renamed interface entry for SLabLibMapServerReceive, because its plain overload
            ' takes only sCid.
            Return MyBase.Channel.SLabLibMapServerReceive(request)
        End Function
        
        ''' <summary>
        ''' Only sCid selects the mapping; there is no date or status filter on this call, unlike
        ''' HLabLibMapServerReceive.
        ''' </summary>
        Public Function SLabLibMapServerReceive(ByVal sCid As String) As String
            Dim inValue As SLabLibMapServerReceiveRequest = New SLabLibMapServerReceiveRequest()
            inValue.Body = New SLabLibMapServerReceiveRequestBody()
            ' sCid is the whole request. An empty string or Nothing is sent as given, and the
            ' service decides what that selects.
            inValue.Body.sCid = sCid
            Dim retVal As SLabLibMapServerReceiveResponse = CType(Me,ELabLibServiceSoap).SLabLibMapServerReceive(inValue)
            Return retVal.Body.SLabLibMapServerReceiveResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function ServiceReference4_ELabLibServiceSoap_SLabLibMapServerReceiveAsync(ByVal request As SLabLibMapServerReceiveRequest) As System.Threading.Tasks.Task(Of SLabLibMapServerReceiveResponse) Implements ELabLibServiceSoap.SLabLibMapServerReceiveAsync
            Return MyBase.Channel.SLabLibMapServerReceiveAsync(request)
        End Function
        
        ''' <summary>
        ''' The awaited SLabLibMapServerReceiveResponse holds the text at
        ''' Body.SLabLibMapServerReceiveResult.
        ''' </summary>
        Public Function SLabLibMapServerReceiveAsync(ByVal sCid As String) As System.Threading.Tasks.Task(Of SLabLibMapServerReceiveResponse)
            Dim inValue As SLabLibMapServerReceiveRequest = New SLabLibMapServerReceiveRequest()
            inValue.Body = New SLabLibMapServerReceiveRequestBody()
            inValue.Body.sCid = sCid
            Return CType(Me,ELabLibServiceSoap).SLabLibMapServerReceiveAsync(inValue)
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function ServiceReference4_ELabLibServiceSoap_SLabLibMapServerSend(ByVal request As SLabLibMapServerSendRequest) As SLabLibMapServerSendResponse Implements ELabLibServiceSoap.SLabLibMapServerSend
            ' Renamed interface entry for SLabLibMapServerSend, since its plain overload takes the
            ' single resultXml String.
            Return MyBase.Channel.SLabLibMapServerSend(request)
        End Function
        
        ''' <summary>
        ''' Shares the resultXml parameter and the Integer result with SLabLibMapServerCreate. Only
        ''' the operation called tells them apart, so picking the wrong one compiles cleanly.
        ''' </summary>
        Public Function SLabLibMapServerSend(ByVal resultXml As String) As Integer
            Dim inValue As SLabLibMapServerSendRequest = New SLabLibMapServerSendRequest()
            inValue.Body = New SLabLibMapServerSendRequestBody()
            ' resultXml is the only field. The same String passed to SLabLibMapServerCreate fills
            ' a different request type, so the message goes to a different operation.
            inValue.Body.resultXml = resultXml
            Dim retVal As SLabLibMapServerSendResponse = CType(Me,ELabLibServiceSoap).SLabLibMapServerSend(inValue)
            Return retVal.Body.SLabLibMapServerSendResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function ServiceReference4_ELabLibServiceSoap_SLabLibMapServerSendAsync(ByVal request As SLabLibMapServerSendRequest) As System.Threading.Tasks.Task(Of SLabLibMapServerSendResponse) Implements ELabLibServiceSoap.SLabLibMapServerSendAsync
            Return MyBase.Channel.SLabLibMapServerSendAsync(request)
        End Function
        
        ''' <summary>
        ''' The Integer code is at Body.SLabLibMapServerSendResult of the awaited response.
        ''' </summary>
        Public Function SLabLibMapServerSendAsync(ByVal resultXml As String) As System.Threading.Tasks.Task(Of SLabLibMapServerSendResponse)
            Dim inValue As SLabLibMapServerSendRequest = New SLabLibMapServerSendRequest()
            inValue.Body = New SLabLibMapServerSendRequestBody()
            inValue.Body.resultXml = resultXml
            Return CType(Me,ELabLibServiceSoap).SLabLibMapServerSendAsync(inValue)
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function ServiceReference4_ELabLibServiceSoap_SLabLibMapServerCreate(ByVal request As SLabLibMapServerCreateRequest) As SLabLibMapServerCreateResponse Implements ELabLibServiceSoap.SLabLibMapServerCreate
            ' Renamed for the same single-argument reason as SLabLibMapServerSend.
            Return MyBase.Channel.SLabLibMapServerCreate(request)
        End Function
        
        ''' <summary>
        ''' Same signature as SLabLibMapServerSend; see there. The returned Integer is not checked
        ''' here.
        ''' </summary>
        Public Function SLabLibMapServerCreate(ByVal resultXml As String) As Integer
            Dim inValue As SLabLibMapServerCreateRequest = New SLabLibMapServerCreateRequest()
            inValue.Body = New SLabLibMapServerCreateRequestBody()
            ' Only the request type separates this call from SLabLibMapServerSend; the field and
            ' its value are set the same way.
            inValue.Body.resultXml = resultXml
            Dim retVal As SLabLibMapServerCreateResponse = CType(Me,ELabLibServiceSoap).SLabLibMapServerCreate(inValue)
            Return retVal.Body.SLabLibMapServerCreateResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function ServiceReference4_ELabLibServiceSoap_SLabLibMapServerCreateAsync(ByVal request As SLabLibMapServerCreateRequest) As System.Threading.Tasks.Task(Of SLabLibMapServerCreateResponse) Implements ELabLibServiceSoap.SLabLibMapServerCreateAsync
            Return MyBase.Channel.SLabLibMapServerCreateAsync(request)
        End Function
        
        ''' <summary>
        ''' The awaited SLabLibMapServerCreateResponse carries the Integer at
        ''' Body.SLabLibMapServerCreateResult.
        ''' </summary>
        Public Function SLabLibMapServerCreateAsync(ByVal resultXml As String) As System.Threading.Tasks.Task(Of SLabLibMapServerCreateResponse)
            Dim inValue As SLabLibMapServerCreateRequest = New SLabLibMapServerCreateRequest()
            inValue.Body = New SLabLibMapServerCreateRequestBody()
            inValue.Body.resultXml = resultXml
            Return CType(Me,ELabLibServiceSoap).SLabLibMapServerCreateAsync(inValue)
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function HLabLibMapServerReceive(ByVal request As HLabLibMapServerReceiveRequest) As HLabLibMapServerReceiveResponse Implements ELabLibServiceSoap.HLabLibMapServerReceive
            ' The request-object member keeps its public name, because the plain overload takes
            ' five Strings.
            Return MyBase.Channel.HLabLibMapServerReceive(request)
        End Function
        
        ''' <summary>
        ''' ocsGroup sits between hosNum and the dates, giving five Strings in a row, all
        ''' positional. Keep the order exactly when calling it.
        ''' </summary>
        Public Function HLabLibMapServerReceive(ByVal hosNum As String, ByVal ocsGroup As String, ByVal date1 As String, ByVal date2 As String, ByVal status As String) As String
            Dim inValue As HLabLibMapServerReceiveRequest = New HLabLibMapServerReceiveRequest()
            inValue.Body = New HLabLibMapServerReceiveRequestBody()
            inValue.Body.hosNum = hosNum
            ' ocsGroup is written second, between hosNum and the date pair. None of the five
            ' values is checked before sending.
            inValue.Body.ocsGroup = ocsGroup
            inValue.Body.date1 = date1
            inValue.Body.date2 = date2
            inValue.Body.status = status
            Dim retVal As HLabLibMapServerReceiveResponse = CType(Me,ELabLibServiceSoap).HLabLibMapServerReceive(inValue)
            Return retVal.Body.HLabLibMapServerReceiveResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function HLabLibMapServerReceiveAsync(ByVal request As HLabLibMapServerReceiveRequest) As System.Threading.Tasks.Task(Of HLabLibMapServerReceiveResponse) Implements ELabLibServiceSoap.HLabLibMapServerReceiveAsync
            Return MyBase.Channel.HLabLibMapServerReceiveAsync(request)
        End Function
        
        ''' <summary>
        ''' The five fields are filled in the synchronous order. The text is at
        ''' Body.HLabLibMapServerReceiveResult of the awaited response.
        ''' </summary>
        Public Function HLabLibMapServerReceiveAsync(ByVal hosNum As String, ByVal ocsGroup As String, ByVal date1 As String, ByVal date2 As String, ByVal status As String) As System.Threading.Tasks.Task(Of HLabLibMapServerReceiveResponse)
            Dim inValue As HLabLibMapServerReceiveRequest = New HLabLibMapServerReceiveRequest()
            inValue.Body = New HLabLibMapServerReceiveRequestBody()
            inValue.Body.hosNum = hosNum
            inValue.Body.ocsGroup = ocsGroup
            inValue.Body.date1 = date1
            inValue.Body.date2 = date2
            inValue.Body.status = status
            Return CType(Me,ELabLibServiceSoap).HLabLibMapServerReceiveAsync(inValue)
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function HLabLibMapServerReceiveParse(ByVal request As HLabLibMapServerReceiveParseRequest) As HLabLibMapServerReceiveParseResponse Implements ELabLibServiceSoap.HLabLibMapServerReceiveParse
            Return MyBase.Channel.HLabLibMapServerReceiveParse(request)
        End Function
        
        ''' <summary>
        ''' Same five arguments in the same order as HLabLibMapServerReceive; only the operation
        ''' called differs.
        ''' </summary>
        Public Function HLabLibMapServerReceiveParse(ByVal hosNum As String, ByVal ocsGroup As String, ByVal date1 As String, ByVal date2 As String, ByVal status As String) As String
            Dim inValue As HLabLibMapServerReceiveParseRequest = New HLabLibMapServerReceiveParseRequest()
            inValue.Body = New HLabLibMapServerReceiveParseRequestBody()
            ' Every field is set as in HLabLibMapServerReceive. Only the Parse request type
            ' decides which operation runs.
            inValue.Body.hosNum = hosNum
            inValue.Body.ocsGroup = ocsGroup
            inValue.Body.date1 = date1
            inValue.Body.date2 = date2
            inValue.Body.status = status
            Dim retVal As HLabLibMapServerReceiveParseResponse = CType(Me,ELabLibServiceSoap).HLabLibMapServerReceiveParse(inValue)
            Return retVal.Body.HLabLibMapServerReceiveParseResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function HLabLibMapServerReceiveParseAsync(ByVal request As HLabLibMapServerReceiveParseRequest) As System.Threading.Tasks.Task(Of HLabLibMapServerReceiveParseResponse) Implements ELabLibServiceSoap.HLabLibMapServerReceiveParseAsync
            Return MyBase.Channel.HLabLibMapServerReceiveParseAsync(request)
        End Function
        
        ''' <summary>
        ''' The awaited HLabLibMapServerReceiveParseResponse holds the text at
        ''' Body.HLabLibMapServerReceiveParseResult.
        ''' </summary>
        Public Function HLabLibMapServerReceiveParseAsync(ByVal hosNum As String, ByVal ocsGroup As String, ByVal date1 As String, ByVal date2 As String, ByVal status As String) As System.Threading.Tasks.Task(Of HLabLibMapServerReceiveParseResponse)
            Dim inValue As HLabLibMapServerReceiveParseRequest = New HLabLibMapServerReceiveParseRequest()
            inValue.Body = New HLabLibMapServerReceiveParseRequestBody()
            inValue.Body.hosNum = hosNum
            inValue.Body.ocsGroup = ocsGroup
            inValue.Body.date1 = date1
            inValue.Body.date2 = date2
            inValue.Body.status = status
            Return CType(Me,ELabLibServiceSoap).HLabLibMapServerReceiveParseAsync(inValue)
        End Function
        
        ''' <summary>
        ''' This operation has no request or response wrapper. The contract method takes no
        ''' arguments and returns an Integer directly, so there is one synchronous and one async
        ''' member and nothing to build.
        ''' </summary>
        Public Function TestHRequest() As Integer Implements ELabLibServiceSoap.TestHRequest
            ' No message objects are built, and the Integer comes straight from the channel proxy.
            ' Faults and communication errors still surface from this call, as they do for the
            ' wrapped operations.
            Return MyBase.Channel.TestHRequest
        End Function
        
        ''' <summary>
        ''' Returns Task(Of Integer) directly, not a response object, unlike the wrapped operations.
        ''' There is no Body to read.
        ''' </summary>
        Public Function TestHRequestAsync() As System.Threading.Tasks.Task(Of Integer) Implements ELabLibServiceSoap.TestHRequestAsync
            ' The returned Task is the channel's own. Its Integer result needs no Body access
            ' after the Await.
            Return MyBase.Channel.TestHRequestAsync
        End Function
        
        ''' <summary>
        ''' This has the same unwrapped shape as TestHRequest: no arguments and an Integer straight
        ''' from the channel. With no message to build, there is one synchronous member and one Task
        ''' member.
        ''' </summary>
        Public Function TestSResult() As Integer Implements ELabLibServiceSoap.TestSResult
            Return MyBase.Channel.TestSResult
        End Function
        
        ''' <summary>
        ''' Task(Of Integer) comes directly from the channel. Awaiting it yields the code itself,
        ''' with no wrapper in between.
        ''' </summary>
        Public Function TestSResultAsync() As System.Threading.Tasks.Task(Of Integer) Implements ELabLibServiceSoap.TestSResultAsync
            Return MyBase.Channel.TestSResultAsync
        End Function
        
        ''' <summary>
        ''' The request-object member keeps its public name, because the plain overload takes three
        ''' Strings.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function TestHMapSend(ByVal request As TestHMapSendRequest) As TestHMapSendResponse Implements ELabLibServiceSoap.TestHMapSend
            Return MyBase.Channel.TestHMapSend(request)
        End Function
        
        ''' <summary>
        ''' Three positional Strings. The Integer result is returned as the service sent it.
        ''' </summary>
        Public Function TestHMapSend(ByVal szCID As String, ByVal szHOSNUM As String, ByVal szOCSGROUP As String) As Integer
            Dim inValue As TestHMapSendRequest = New TestHMapSendRequest()
            inValue.Body = New TestHMapSendRequestBody()
            ' szCID, szHOSNUM and szOCSGROUP are filled in parameter order. Like every other field
            ' in this class, they are passed on with no Nothing or empty check.
            inValue.Body.szCID = szCID
            inValue.Body.szHOSNUM = szHOSNUM
            inValue.Body.szOCSGROUP = szOCSGROUP
            Dim retVal As TestHMapSendResponse = CType(Me,ELabLibServiceSoap).TestHMapSend(inValue)
            Return retVal.Body.TestHMapSendResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function TestHMapSendAsync(ByVal request As TestHMapSendRequest) As System.Threading.Tasks.Task(Of TestHMapSendResponse) Implements ELabLibServiceSoap.TestHMapSendAsync
            Return MyBase.Channel.TestHMapSendAsync(request)
        End Function
        
        ''' <summary>
        ''' The awaited TestHMapSendResponse carries the Integer at Body.TestHMapSendResult, not as
        ''' the Task's own value as in TestHRequestAsync.
        ''' </summary>
        Public Function TestHMapSendAsync(ByVal szCID As String, ByVal szHOSNUM As String, ByVal szOCSGROUP As String) As System.Threading.Tasks.Task(Of TestHMapSendResponse)
            Dim inValue As TestHMapSendRequest = New TestHMapSendRequest()
            inValue.Body = New TestHMapSendRequestBody()
            inValue.Body.szCID = szCID
            inValue.Body.szHOSNUM = szHOSNUM
            inValue.Body.szOCSGROUP = szOCSGROUP
            Return CType(Me,ELabLibServiceSoap).TestHMapSendAsync(inValue)
        End Function
        
        ''' <summary>
        ''' The name is kept, since the plain overload takes three Strings.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function TestSLabLibMapServerCreate(ByVal request As TestSLabLibMapServerCreateRequest) As TestSLabLibMapServerCreateResponse Implements ELabLibServiceSoap.TestSLabLibMapServerCreate
            Return MyBase.Channel.TestSLabLibMapServerCreate(request)
        End Function
        
        ''' <summary>
        ''' Same argument list as TestHMapSend, so the two can be swapped at a call site without a
        ''' compile error.
        ''' </summary>
        Public Function TestSLabLibMapServerCreate(ByVal szCID As String, ByVal szHOSNUM As String, ByVal szOCSGROUP As String) As Integer
            Dim inValue As TestSLabLibMapServerCreateRequest = New TestSLabLibMapServerCreateRequest()
            inValue.Body = New TestSLabLibMapServerCreateRequestBody()
            ' The three fields have the same names and order as in TestHMapSend's body, but they
            ' sit in a TestSLabLibMapServerCreateRequestBody. That type alone decides the
            ' operation.
            inValue.Body.szCID = szCID
            inValue.Body.szHOSNUM = szHOSNUM
            inValue.Body.szOCSGROUP = szOCSGROUP
            Dim retVal As TestSLabLibMapServerCreateResponse = CType(Me,ELabLibServiceSoap).TestSLabLibMapServerCreate(inValue)
            Return retVal.Body.TestSLabLibMapServerCreateResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function TestSLabLibMapServerCreateAsync(ByVal request As TestSLabLibMapServerCreateRequest) As System.Threading.Tasks.Task(Of TestSLabLibMapServerCreateResponse) Implements ELabLibServiceSoap.TestSLabLibMapServerCreateAsync
            Return MyBase.Channel.TestSLabLibMapServerCreateAsync(request)
        End Function
        
        ''' <summary>
        ''' The Integer is at Body.TestSLabLibMapServerCreateResult of the awaited response.
        ''' </summary>
        Public Function TestSLabLibMapServerCreateAsync(ByVal szCID As String, ByVal szHOSNUM As String, ByVal szOCSGROUP As String) As System.Threading.Tasks.Task(Of TestSLabLibMapServerCreateResponse)
            Dim inValue As TestSLabLibMapServerCreateRequest = New TestSLabLibMapServerCreateRequest()
            inValue.Body = New TestSLabLibMapServerCreateRequestBody()
            inValue.Body.szCID = szCID
            inValue.Body.szHOSNUM = szHOSNUM
            inValue.Body.szOCSGROUP = szOCSGROUP
            Return CType(Me,ELabLibServiceSoap).TestSLabLibMapServerCreateAsync(inValue)
        End Function
        
        ''' <summary>
        ''' The request-object member keeps its public name, because the plain overload takes no
        ''' arguments.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function TestHResultServerReceiveParse(ByVal request As TestHResultServerReceiveParseRequest) As TestHResultServerReceiveParseResponse Implements ELabLibServiceSoap.TestHResultServerReceiveParse
            Return MyBase.Channel.TestHResultServerReceiveParse(request)
        End Function
        
        ''' <summary>
        ''' No arguments, but an empty body object is still attached so the request has the same
        ''' message shape as the other wrapped operations.
        ''' </summary>
        Public Function TestHResultServerReceiveParse() As String
            Dim inValue As TestHResultServerReceiveParseRequest = New TestHResultServerReceiveParseRequest()
            inValue.Body = New TestHResultServerReceiveParseRequestBody()
            ' Like the other zero-argument calls, this one goes to the service every time, and
            ' nothing is cached on the client.
            Dim retVal As TestHResultServerReceiveParseResponse = CType(Me,ELabLibServiceSoap).TestHResultServerReceiveParse(inValue)
            Return retVal.Body.TestHResultServerReceiveParseResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function TestHResultServerReceiveParseAsync(ByVal request As TestHResultServerReceiveParseRequest) As System.Threading.Tasks.Task(Of TestHResultServerReceiveParseResponse) Implements ELabLibServiceSoap.TestHResultServerReceiveParseAsync
            Return MyBase.Channel.TestHResultServerReceiveParseAsync(request)
        End Function
        
        ''' <summary>
        ''' The text is at Body.TestHResultServerReceiveParseResult of the awaited response.
        ''' </summary>
        Public Function TestHResultServerReceiveParseAsync() As System.Threading.Tasks.Task(Of TestHResultServerReceiveParseResponse)
            Dim inValue As TestHResultServerReceiveParseRequest = New TestHResultServerReceiveParseRequest()
            inValue.Body = New TestHResultServerReceiveParseRequestBody()
            Return CType(Me,ELabLibServiceSoap).TestHResultServerReceiveParseAsync(inValue)
        End Function
    End Class
    
End Namespace
