Option Strict On
Option Explicit On


Namespace ServiceReference3
    
    ''' <summary>
    ''' Client for ELabLibServiceSoap built on ClientBase. Each operation has a message-level member
    ''' that implements the interface and forwards to Channel, plus a flat overload that builds the
    ''' request from plain arguments. Synchronous flat overloads unwrap the result, while
    ''' asynchronous ones hand back the response message inside a Task. An instance owns a channel:
    ''' close it when done, or call Abort when State is Faulted, because Close throws in that state.
    ''' DebuggerStepThrough makes Step Into pass over these members.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
    Public Class ELabLibServiceSoapClient
        Inherits System.ServiceModel.ClientBase(Of miteNo.ServiceReference3.ELabLibServiceSoap)
        Implements miteNo.ServiceReference3.ELabLibServiceSoap
        
        ''' <summary>
        ''' Takes the client endpoint for this contract from configuration. ClientBase throws
        ''' InvalidOperationException when configuration holds no such endpoint, or more than one,
        ''' so multi-endpoint setups must use a named constructor.
        ''' </summary>
        Public Sub New()
            ' Passing no arguments makes ClientBase pick the endpoint by contract type alone. The
            ' binding and address are therefore fixed once construction returns, and every
            ' operation call made afterwards through Channel uses them.
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' endpointConfigurationName must equal the name attribute of a client endpoint element for
        ''' this contract, otherwise construction throws.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String)
            ' The named endpoint is looked up while the client is being constructed. A misspelt or
            ' missing name therefore fails when the client is created, before any operation is
            ' attempted.
            MyBase.New(endpointConfigurationName)
        End Sub
        
        ''' <summary>
        ''' remoteAddress replaces only the address of the named endpoint; binding and behaviors
        ''' still come from configuration. The string must parse as an absolute URI, or construction
        ''' throws.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            ' One configured endpoint can serve several hosts this way. Construct one client per
            ' address string with the same configuration name, and each instance gets its own
            ' channel built from that endpoint's binding.
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Same as the string form, but takes a prebuilt EndpointAddress, which can also carry
        ''' identity and address headers.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            ' The address object is used as given. One EndpointAddress built by the caller can
            ' therefore be reused for several clients without being parsed again.
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Uses no configuration at all. Timeouts, message size quotas and security come solely
        ''' from the binding object passed here, so large catalogue or result replies may need a
        ''' binding with raised quotas.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            ' This is the only constructor here that reads nothing from configuration. It still
            ' works in a process whose configuration has no client section for this contract,
            ' because both the binding and the address come from the arguments.
            MyBase.New(binding, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' In this class the prefixed name appears exactly where the flat overload takes a single
        ''' String. Code holding the interface type calls GetELabLibMaster; code holding the class
        ''' type must use this longer name to pass a request message.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ServiceReference3_ELabLibServiceSoap_GetELabLibMaster(ByVal request As miteNo.ServiceReference3.GetELabLibMasterRequest) As miteNo.ServiceReference3.GetELabLibMasterResponse Implements miteNo.ServiceReference3.ELabLibServiceSoap.GetELabLibMaster
            ' The caller's request object is handed to Channel as is. Nothing here creates, fills
            ' or checks its Body, so a caller using this member directly must build the request
            ' the way the String overload below does.
            Return MyBase.Channel.GetELabLibMaster(request)
        End Function
        
        ''' <summary>
        ''' Flat synchronous entry, which blocks the calling thread until the reply arrives or the
        ''' call fails. Trace: GetELabLibMaster("A") builds a request whose Body.param is "A". The
        ''' request goes through the interface to the prefixed member above, which calls Channel,
        ''' and the method then returns Body.GetELabLibMasterResult from the reply.
        ''' </summary>
        Public Function GetELabLibMaster(ByVal param As String) As String
            ' The request is a local created on each call. Two calls made at once on the same
            ' client therefore never share or overwrite each other's request object.
            Dim inValue As miteNo.ServiceReference3.GetELabLibMasterRequest = New miteNo.ServiceReference3.GetELabLibMasterRequest()
            ' The body is replaced with a new instance before any field is written, so this
            ' sequence does not depend on what the request constructor leaves in Body. Moving a
            ' field assignment above this line would write into whatever that was, or throw if it
            ' was Nothing.
            inValue.Body = New miteNo.ServiceReference3.GetELabLibMasterRequestBody()
            ' The argument is stored exactly as passed. An empty string stays empty and Nothing
            ' stays Nothing; no default value is substituted.
            inValue.Body.param = param
            ' The cast to ELabLibServiceSoap is what reaches the request-taking member. That
            ' member is exposed on the class only as
            ' ServiceReference3_ELabLibServiceSoap_GetELabLibMaster, so under Option Strict a
            ' direct GetELabLibMaster(inValue) would bind to the String overload and fail to
            ' compile.
            Dim retVal As miteNo.ServiceReference3.GetELabLibMasterResponse = CType(Me,miteNo.ServiceReference3.ELabLibServiceSoap).GetELabLibMaster(inValue)
            ' A Nothing retVal.Body raises NullReferenceException here instead of returning
            ' Nothing. A SOAP fault from the service surfaces as an exception from the channel
            ' call on the line above, so this line is reached only with a response.
            Return retVal.Body.GetELabLibMasterResult
        End Function
        
        ''' <summary>
        ''' This message-level async member is hidden from default IntelliSense, like its
        ''' synchronous partner, and reached through the interface cast below.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ServiceReference3_ELabLibServiceSoap_GetELabLibMasterAsync(ByVal request As miteNo.ServiceReference3.GetELabLibMasterRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference3.GetELabLibMasterResponse) Implements miteNo.ServiceReference3.ELabLibServiceSoap.GetELabLibMasterAsync
            ' The Task comes straight from Channel and is not awaited here. A failure in reaching
            ' Channel itself is thrown at this call, before any Task exists. A fault from the
            ' service shows up later, when the caller awaits the Task or reads its Result.
            Return MyBase.Channel.GetELabLibMasterAsync(request)
        End Function
        
        ''' <summary>
        ''' Unlike the synchronous GetELabLibMaster, this returns the whole response message, not
        ''' the result string. Callers read Body.GetELabLibMasterResult from the completed task
        ''' themselves, and a Nothing Body then fails in the caller's code rather than here.
        ''' </summary>
        Public Function GetELabLibMasterAsync(ByVal param As String) As System.Threading.Tasks.Task(Of miteNo.ServiceReference3.GetELabLibMasterResponse)
            ' The request is built synchronously on the caller's thread. Only the exchange with
            ' the service runs asynchronously.
            Dim inValue As miteNo.ServiceReference3.GetELabLibMasterRequest = New miteNo.ServiceReference3.GetELabLibMasterRequest()
            ' As in the synchronous overload, Body is replaced before param is written. The
            ' synchronous and asynchronous paths therefore send bodies built in the same way.
            inValue.Body = New miteNo.ServiceReference3.GetELabLibMasterRequestBody()
            ' The value is stored into the body now, and strings are immutable. Reassigning the
            ' caller's variable after this method returns does not change what is sent.
            inValue.Body.param = param
            ' The interface cast reaches
            ' ServiceReference3_ELabLibServiceSoap_GetELabLibMasterAsync. The class does not
            ' expose the request-taking async member under the plain name, so this cast is how the
            ' flat overload reaches it.
            Return CType(Me,miteNo.ServiceReference3.ELabLibServiceSoap).GetELabLibMasterAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Message-level member for GetELabSMSDataParse. Callers holding the interface type use the
        ''' plain name. Callers holding the class type must use this prefixed name, because on the
        ''' class the plain name belongs to the String overload.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ServiceReference3_ELabLibServiceSoap_GetELabSMSDataParse(ByVal request As miteNo.ServiceReference3.GetELabSMSDataParseRequest) As miteNo.ServiceReference3.GetELabSMSDataParseResponse Implements miteNo.ServiceReference3.ELabLibServiceSoap.GetELabSMSDataParse
            ' The response from Channel is returned unchanged. Reading
            ' Body.GetELabSMSDataParseResult is left to whoever called this member directly.
            Return MyBase.Channel.GetELabSMSDataParse(request)
        End Function
        
        ''' <summary>
        ''' param is the only body field. The reply string is returned exactly as the service sent
        ''' it.
        ''' </summary>
        Public Function GetELabSMSDataParse(ByVal param As String) As String
            ' Each call gets its own request and body objects. Nothing from an earlier call's
            ' param can carry into this one.
            Dim inValue As miteNo.ServiceReference3.GetELabSMSDataParseRequest = New miteNo.ServiceReference3.GetELabSMSDataParseRequest()
            inValue.Body = New miteNo.ServiceReference3.GetELabSMSDataParseRequestBody()
            ' param is the only value this operation sends; no other body field is set here.
            inValue.Body.param = param
            ' Going through the interface keeps a single path to the service. This call lands in
            ' ServiceReference3_ELabLibServiceSoap_GetELabSMSDataParse, which is the member that
            ' touches Channel.
            Dim retVal As miteNo.ServiceReference3.GetELabSMSDataParseResponse = CType(Me,miteNo.ServiceReference3.ELabLibServiceSoap).GetELabSMSDataParse(inValue)
            ' The result is read from the body field without trimming or checking. An empty string
            ' from the service reaches the caller as an empty string.
            Return retVal.Body.GetELabSMSDataParseResult
        End Function
        
        ''' <summary>
        ''' Message-level async member for GetELabSMSDataParse. Like its synchronous partner, it
        ''' carries the interface prefix and is hidden from default IntelliSense. The flat async
        ''' overload below reaches it through the interface cast.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ServiceReference3_ELabLibServiceSoap_GetELabSMSDataParseAsync(ByVal request As miteNo.ServiceReference3.GetELabSMSDataParseRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference3.GetELabSMSDataParseResponse) Implements miteNo.ServiceReference3.ELabLibServiceSoap.GetELabSMSDataParseAsync
            ' There is no Async or Await here, so the method returns as soon as Channel hands back
            ' its Task. Completion, the result and any fault all travel through that Task.
            Return MyBase.Channel.GetELabSMSDataParseAsync(request)
        End Function
        
        ''' <summary>
        ''' The task yields the response message; read Body.GetELabSMSDataParseResult after
        ''' completion.
        ''' </summary>
        Public Function GetELabSMSDataParseAsync(ByVal param As String) As System.Threading.Tasks.Task(Of miteNo.ServiceReference3.GetELabSMSDataParseResponse)
            ' A new request is built per call, as in every flat overload in this class. No request
            ' state carries over from one call to the next.
            Dim inValue As miteNo.ServiceReference3.GetELabSMSDataParseRequest = New miteNo.ServiceReference3.GetELabSMSDataParseRequest()
            inValue.Body = New miteNo.ServiceReference3.GetELabSMSDataParseRequestBody()
            inValue.Body.param = param
            ' The cast lands in ServiceReference3_ELabLibServiceSoap_GetELabSMSDataParseAsync.
            ' This overload and a direct interface call therefore go through the same member to
            ' reach Channel.
            Return CType(Me,miteNo.ServiceReference3.ELabLibServiceSoap).GetELabSMSDataParseAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Message-level member for GetELabLibMasterParse. It is named with the interface prefix
        ''' and is reached through the interface by both flat overloads below, the synchronous one
        ''' and the asynchronous one.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ServiceReference3_ELabLibServiceSoap_GetELabLibMasterParse(ByVal request As miteNo.ServiceReference3.GetELabLibMasterParseRequest) As miteNo.ServiceReference3.GetELabLibMasterParseResponse Implements miteNo.ServiceReference3.ELabLibServiceSoap.GetELabLibMasterParse
            ' Channel's reply is returned whole. The Parse result string stays inside Body until a
            ' caller reads GetELabLibMasterParseResult.
            Return MyBase.Channel.GetELabLibMasterParse(request)
        End Function
        
        ''' <summary>
        ''' Sends the same single param as GetELabLibMaster, but invokes the Parse operation and
        ''' returns its string.
        ''' </summary>
        Public Function GetELabLibMasterParse(ByVal param As String) As String
            ' A new request is created for this call alone. The body set on the next line is a
            ' GetELabLibMasterParseRequestBody, a different type from the body GetELabLibMaster
            ' builds.
            Dim inValue As miteNo.ServiceReference3.GetELabLibMasterParseRequest = New miteNo.ServiceReference3.GetELabLibMasterParseRequest()
            inValue.Body = New miteNo.ServiceReference3.GetELabLibMasterParseRequestBody()
            ' The argument is the same single String as GetELabLibMaster takes, but it goes into a
            ' different request type. The operation called, not the field, decides which service
            ' method answers.
            inValue.Body.param = param
            ' The call blocks the calling thread for the whole round trip. Code on a UI thread
            ' stays unresponsive until the reply or a failure arrives; GetELabLibMasterParseAsync
            ' returns before the reply instead.
            Dim retVal As miteNo.ServiceReference3.GetELabLibMasterParseResponse = CType(Me,miteNo.ServiceReference3.ELabLibServiceSoap).GetELabLibMasterParse(inValue)
            ' Under Option Strict this Return compiles only because the result field converts to
            ' String without narrowing. The value goes back to the caller unchanged.
            Return retVal.Body.GetELabLibMasterParseResult
        End Function
        
        ''' <summary>
        ''' Message-level async member for GetELabLibMasterParse. It starts the exchange and returns
        ''' at once with Channel's Task; the flat async overload below reaches it through the
        ''' interface cast.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ServiceReference3_ELabLibServiceSoap_GetELabLibMasterParseAsync(ByVal request As miteNo.ServiceReference3.GetELabLibMasterParseRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference3.GetELabLibMasterParseResponse) Implements miteNo.ServiceReference3.ELabLibServiceSoap.GetELabLibMasterParseAsync
            ' Channel's Task is returned without awaiting. Timeouts and faults are therefore
            ' observed by whoever awaits it, not inside this class.
            Return MyBase.Channel.GetELabLibMasterParseAsync(request)
        End Function
        
        ''' <summary>
        ''' Callers unwrap Body.GetELabLibMasterParseResult from the completed task.
        ''' </summary>
        Public Function GetELabLibMasterParseAsync(ByVal param As String) As System.Threading.Tasks.Task(Of miteNo.ServiceReference3.GetELabLibMasterParseResponse)
            Dim inValue As miteNo.ServiceReference3.GetELabLibMasterParseRequest = New miteNo.ServiceReference3.GetELabLibMasterParseRequest()
            inValue.Body = New miteNo.ServiceReference3.GetELabLibMasterParseRequestBody()
            ' param is written after Body is replaced. This keeps the body identical, field for
            ' field, to the one the synchronous GetELabLibMasterParse sends.
            inValue.Body.param = param
            ' If the returned Task is never awaited or inspected, a fault from the service goes
            ' unobserved by the calling code.
            Return CType(Me,miteNo.ServiceReference3.ELabLibServiceSoap).GetELabLibMasterParseAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Here the message-level member keeps the plain operation name because the flat overload
        ''' takes two strings. Both overloads are visible on the class and resolve by argument
        ''' count.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function GetELabLibMasterKeyParse(ByVal request As miteNo.ServiceReference3.GetELabLibMasterKeyParseRequest) As miteNo.ServiceReference3.GetELabLibMasterKeyParseResponse Implements miteNo.ServiceReference3.ELabLibServiceSoap.GetELabLibMasterKeyParse
            ' The caller's request reaches Channel exactly as built. Whatever param and bzcode the
            ' caller set on its Body are what the service receives; nothing here fills in a
            ' missing value.
            Return MyBase.Channel.GetELabLibMasterKeyParse(request)
        End Function
        
        ''' <summary>
        ''' param and bzcode are copied into the body unchanged; nothing here trims, validates or
        ''' rejects Nothing, so an empty or missing value reaches the service as given.
        ''' </summary>
        Public Function GetELabLibMasterKeyParse(ByVal param As String, ByVal bzcode As String) As String
            ' Worked call: GetELabLibMasterKeyParse("P1", "B7") ends with Body.param = "P1" and
            ' Body.bzcode = "B7". Both parameters are String, so swapping the arguments still
            ' compiles and silently puts the values in the wrong fields. Named arguments such as
            ' param:= and bzcode:= guard against that.
            Dim inValue As miteNo.ServiceReference3.GetELabLibMasterKeyParseRequest = New miteNo.ServiceReference3.GetELabLibMasterKeyParseRequest()
            inValue.Body = New miteNo.ServiceReference3.GetELabLibMasterKeyParseRequestBody()
            inValue.Body.param = param
            inValue.Body.bzcode = bzcode
            ' Here the plain name on the class would also reach the request overload by argument
            ' type. The cast keeps this overload on the same interface path that the single-String
            ' operations need.
            Dim retVal As miteNo.ServiceReference3.GetELabLibMasterKeyParseResponse = CType(Me,miteNo.ServiceReference3.ELabLibServiceSoap).GetELabLibMasterKeyParse(inValue)
            Return retVal.Body.GetELabLibMasterKeyParseResult
        End Function
        
        ''' <summary>
        ''' Forwards the prepared request to Channel without awaiting, so completion and any fault
        ''' are observed through the returned task.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function GetELabLibMasterKeyParseAsync(ByVal request As miteNo.ServiceReference3.GetELabLibMasterKeyParseRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference3.GetELabLibMasterKeyParseResponse) Implements miteNo.ServiceReference3.ELabLibServiceSoap.GetELabLibMasterKeyParseAsync
            ' Unlike the message-level async members of the single-String operations, this one
            ' keeps the plain name. Code holding the class type can therefore call
            ' GetELabLibMasterKeyParseAsync(request) directly.
            Return MyBase.Channel.GetELabLibMasterKeyParseAsync(request)
        End Function
        
        ''' <summary>
        ''' Body is built exactly as in the synchronous overload. When a field is added to the
        ''' operation, both overloads need the same change or the two call paths will send different
        ''' bodies.
        ''' </summary>
        Public Function GetELabLibMasterKeyParseAsync(ByVal param As String, ByVal bzcode As String) As System.Threading.Tasks.Task(Of miteNo.ServiceReference3.GetELabLibMasterKeyParseResponse)
            ' A new request is created per call, on the caller's thread, before the asynchronous
            ' exchange starts.
            Dim inValue As miteNo.ServiceReference3.GetELabLibMasterKeyParseRequest = New miteNo.ServiceReference3.GetELabLibMasterKeyParseRequest()
            inValue.Body = New miteNo.ServiceReference3.GetELabLibMasterKeyParseRequestBody()
            inValue.Body.param = param
            inValue.Body.bzcode = bzcode
            ' The cast reaches the message-level GetELabLibMasterKeyParseAsync above, which
            ' returns Channel's Task. This overload adds nothing between building the request and
            ' handing it on.
            Return CType(Me,miteNo.ServiceReference3.ELabLibServiceSoap).GetELabLibMasterKeyParseAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Message-level member for GetELabLibMasterPriorityKeyParse, the three-field variant: its
        ''' Body carries cid as well as param and bzcode. Because the flat overload takes three
        ''' strings, code holding the class type can pass a prepared request here under the plain
        ''' name.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function GetELabLibMasterPriorityKeyParse(ByVal request As miteNo.ServiceReference3.GetELabLibMasterPriorityKeyParseRequest) As miteNo.ServiceReference3.GetELabLibMasterPriorityKeyParseResponse Implements miteNo.ServiceReference3.ELabLibServiceSoap.GetELabLibMasterPriorityKeyParse
            ' The request passes straight through to Channel. Which of cid, param and bzcode are
            ' filled is up to the caller who built it.
            Return MyBase.Channel.GetELabLibMasterPriorityKeyParse(request)
        End Function
        
        ''' <summary>
        ''' The three assignments are independent, so their order here does not change the body
        ''' sent. The element order on the wire is set by the body type, not by this sequence.
        ''' </summary>
        Public Function GetELabLibMasterPriorityKeyParse(ByVal cid As String, ByVal param As String, ByVal bzcode As String) As String
            ' Worked call: GetELabLibMasterPriorityKeyParse("C9", "P1", "B7") sets cid "C9", param
            ' "P1" and bzcode "B7". All three parameters are String. A call written in
            ' GetELabLibMasterKeyParse's order with cid added at the end therefore compiles, but
            ' fills every field with the wrong value.
            Dim inValue As miteNo.ServiceReference3.GetELabLibMasterPriorityKeyParseRequest = New miteNo.ServiceReference3.GetELabLibMasterPriorityKeyParseRequest()
            inValue.Body = New miteNo.ServiceReference3.GetELabLibMasterPriorityKeyParseRequestBody()
            inValue.Body.cid = cid
            inValue.Body.param = param
            inValue.Body.bzcode = bzcode
            ' The call blocks until the reply arrives. The result is then read from
            ' GetELabLibMasterPriorityKeyParseResult, a different field from the one the KeyParse
            ' operation uses.
            Dim retVal As miteNo.ServiceReference3.GetELabLibMasterPriorityKeyParseResponse = CType(Me,miteNo.ServiceReference3.ELabLibServiceSoap).GetELabLibMasterPriorityKeyParse(inValue)
            Return retVal.Body.GetELabLibMasterPriorityKeyParseResult
        End Function
        
        ''' <summary>
        ''' Message-level async member for GetELabLibMasterPriorityKeyParse. It is public under the
        ''' plain name beside the three-string overload below, and VB tells the two apart by their
        ''' parameter lists.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function GetELabLibMasterPriorityKeyParseAsync(ByVal request As miteNo.ServiceReference3.GetELabLibMasterPriorityKeyParseRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference3.GetELabLibMasterPriorityKeyParseResponse) Implements miteNo.ServiceReference3.ELabLibServiceSoap.GetELabLibMasterPriorityKeyParseAsync
            ' Channel's Task is returned without awaiting, so this member finishes before the
            ' service replies.
            Return MyBase.Channel.GetELabLibMasterPriorityKeyParseAsync(request)
        End Function
        
        ''' <summary>
        ''' Returns the response message, not the string; read
        ''' Body.GetELabLibMasterPriorityKeyParseResult after completion.
        ''' </summary>
        Public Function GetELabLibMasterPriorityKeyParseAsync(ByVal cid As String, ByVal param As String, ByVal bzcode As String) As System.Threading.Tasks.Task(Of miteNo.ServiceReference3.GetELabLibMasterPriorityKeyParseResponse)
            Dim inValue As miteNo.ServiceReference3.GetELabLibMasterPriorityKeyParseRequest = New miteNo.ServiceReference3.GetELabLibMasterPriorityKeyParseRequest()
            inValue.Body = New miteNo.ServiceReference3.GetELabLibMasterPriorityKeyParseRequestBody()
            inValue.Body.cid = cid
            inValue.Body.param = param
            inValue.Body.bzcode = bzcode
            ' The cast lands on the plain-named GetELabLibMasterPriorityKeyParseAsync above. An
            ' exception raised while reaching Channel is thrown from this call rather than stored
            ' in a Task.
            Return CType(Me,miteNo.ServiceReference3.ELabLibServiceSoap).GetELabLibMasterPriorityKeyParseAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Message-level member for GetELabLibSub. Only code holding the interface type, or code
        ''' using this prefixed name, can pass a prepared request.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ServiceReference3_ELabLibServiceSoap_GetELabLibSub(ByVal request As miteNo.ServiceReference3.GetELabLibSubRequest) As miteNo.ServiceReference3.GetELabLibSubResponse Implements miteNo.ServiceReference3.ELabLibServiceSoap.GetELabLibSub
            ' The whole response is returned. Body.GetELabLibSubResult holds the string that the
            ' flat overload would have returned.
            Return MyBase.Channel.GetELabLibSub(request)
        End Function
        
        ''' <summary>
        ''' param is passed unchanged; a Nothing value is not replaced with an empty string before
        ''' sending.
        ''' </summary>
        Public Function GetELabLibSub(ByVal param As String) As String
            ' A new request is created per call, so nothing from earlier GetELabLibSub calls can
            ' carry over.
            Dim inValue As miteNo.ServiceReference3.GetELabLibSubRequest = New miteNo.ServiceReference3.GetELabLibSubRequest()
            inValue.Body = New miteNo.ServiceReference3.GetELabLibSubRequestBody()
            inValue.Body.param = param
            ' Trace: GetELabLibSub("S") reaches this line with Body.param set to "S". The request
            ' goes through the prefixed member to Channel, and the call blocks until the reply is
            ' back.
            Dim retVal As miteNo.ServiceReference3.GetELabLibSubResponse = CType(Me,miteNo.ServiceReference3.ELabLibServiceSoap).GetELabLibSub(inValue)
            ' The reply string is returned as sent. If the service sends an empty string, the
            ' caller gets an empty string.
            Return retVal.Body.GetELabLibSubResult
        End Function
        
        ''' <summary>
        ''' Message-level async member for GetELabLibSub. Like the synchronous one, it carries the
        ''' prefix and is hidden from default IntelliSense; GetELabLibSubAsync reaches it through
        ''' the interface cast.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ServiceReference3_ELabLibServiceSoap_GetELabLibSubAsync(ByVal request As miteNo.ServiceReference3.GetELabLibSubRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference3.GetELabLibSubResponse) Implements miteNo.ServiceReference3.ELabLibServiceSoap.GetELabLibSubAsync
            ' No continuation runs on this side. The Task from Channel is the same Task the caller
            ' receives.
            Return MyBase.Channel.GetELabLibSubAsync(request)
        End Function
        
        ''' <summary>
        ''' The task yields GetELabLibSubResponse, not the string.
        ''' </summary>
        Public Function GetELabLibSubAsync(ByVal param As String) As System.Threading.Tasks.Task(Of miteNo.ServiceReference3.GetELabLibSubResponse)
            Dim inValue As miteNo.ServiceReference3.GetELabLibSubRequest = New miteNo.ServiceReference3.GetELabLibSubRequest()
            inValue.Body = New miteNo.ServiceReference3.GetELabLibSubRequestBody()
            inValue.Body.param = param
            ' The cast reaches the prefixed async member above. Once the Task completes, the
            ' caller reads Body.GetELabLibSubResult from the response it yields.
            Return CType(Me,miteNo.ServiceReference3.ELabLibServiceSoap).GetELabLibSubAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Message-level member for GetELabLibSubParse. Its request and response types are separate
        ''' from GetELabLibSub's, even though the two flat overloads take the same single String.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ServiceReference3_ELabLibServiceSoap_GetELabLibSubParse(ByVal request As miteNo.ServiceReference3.GetELabLibSubParseRequest) As miteNo.ServiceReference3.GetELabLibSubParseResponse Implements miteNo.ServiceReference3.ELabLibServiceSoap.GetELabLibSubParse
            ' The request goes to Channel unchanged, and the full response comes back.
            Return MyBase.Channel.GetELabLibSubParse(request)
        End Function
        
        ''' <summary>
        ''' Sends the same single param as GetELabLibSub, routed to the Parse operation.
        ''' </summary>
        Public Function GetELabLibSubParse(ByVal param As String) As String
            Dim inValue As miteNo.ServiceReference3.GetELabLibSubParseRequest = New miteNo.ServiceReference3.GetELabLibSubParseRequest()
            inValue.Body = New miteNo.ServiceReference3.GetELabLibSubParseRequestBody()
            inValue.Body.param = param
            ' The call blocks the thread for the whole round trip. The async overload below
            ' returns before the reply arrives.
            Dim retVal As miteNo.ServiceReference3.GetELabLibSubParseResponse = CType(Me,miteNo.ServiceReference3.ELabLibServiceSoap).GetELabLibSubParse(inValue)
            Return retVal.Body.GetELabLibSubParseResult
        End Function
        
        ''' <summary>
        ''' Message-level async member for GetELabLibSubParse. It is prefixed and hidden from
        ''' default IntelliSense, and it returns Channel's Task without awaiting it.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ServiceReference3_ELabLibServiceSoap_GetELabLibSubParseAsync(ByVal request As miteNo.ServiceReference3.GetELabLibSubParseRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference3.GetELabLibSubParseResponse) Implements miteNo.ServiceReference3.ELabLibServiceSoap.GetELabLibSubParseAsync
            ' Channel's Task is returned directly. A service fault surfaces only when that Task is
            ' awaited.
            Return MyBase.Channel.GetELabLibSubParseAsync(request)
        End Function
        
        ''' <summary>
        ''' Flat async overload for GetELabLibSubParse. It builds the request from param and returns
        ''' a Task of GetELabLibSubParseResponse. After completion the caller reads
        ''' Body.GetELabLibSubParseResult, the string that the synchronous overload returns
        ''' directly.
        ''' </summary>
        Public Function GetELabLibSubParseAsync(ByVal param As String) As System.Threading.Tasks.Task(Of miteNo.ServiceReference3.GetELabLibSubParseResponse)
            Dim inValue As miteNo.ServiceReference3.GetELabLibSubParseRequest = New miteNo.ServiceReference3.GetELabLibSubParseRequest()
            inValue.Body = New miteNo.ServiceReference3.GetELabLibSubParseRequestBody()
            inValue.Body.param = param
            ' The cast reaches ServiceReference3_ELabLibServiceSoap_GetELabLibSubParseAsync. This
            ' keeps the overload on the same path that interface callers take.
            Return CType(Me,miteNo.ServiceReference3.ELabLibServiceSoap).GetELabLibSubParseAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Keeps the plain name for the same reason as GetELabLibMasterKeyParse: the flat overload
        ''' takes two strings.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function GetELabLibSubKeyParse(ByVal request As miteNo.ServiceReference3.GetELabLibSubKeyParseRequest) As miteNo.ServiceReference3.GetELabLibSubKeyParseResponse Implements miteNo.ServiceReference3.ELabLibServiceSoap.GetELabLibSubKeyParse
            ' The caller's request reaches Channel exactly as built. Body.param and Body.bzcode
            ' are whatever the caller set.
            Return MyBase.Channel.GetELabLibSubKeyParse(request)
        End Function
        
        ''' <summary>
        ''' param and bzcode are copied into the body unchanged.
        ''' </summary>
        Public Function GetELabLibSubKeyParse(ByVal param As String, ByVal bzcode As String) As String
            ' Worked call: GetELabLibSubKeyParse("P2", "B3") sends param "P2" and bzcode "B3".
            ' Both parameters are String, so reversed arguments compile and put the values in the
            ' wrong fields; named arguments avoid that.
            Dim inValue As miteNo.ServiceReference3.GetELabLibSubKeyParseRequest = New miteNo.ServiceReference3.GetELabLibSubKeyParseRequest()
            inValue.Body = New miteNo.ServiceReference3.GetELabLibSubKeyParseRequestBody()
            inValue.Body.param = param
            inValue.Body.bzcode = bzcode
            ' The interface cast reaches the plain-named GetELabLibSubKeyParse above, which is the
            ' member that calls Channel.
            Dim retVal As miteNo.ServiceReference3.GetELabLibSubKeyParseResponse = CType(Me,miteNo.ServiceReference3.ELabLibServiceSoap).GetELabLibSubKeyParse(inValue)
            ' The string from GetELabLibSubKeyParseResult is returned without trimming or parsing.
            Return retVal.Body.GetELabLibSubKeyParseResult
        End Function
        
        ''' <summary>
        ''' Message-level async member for GetELabLibSubKeyParse. It shares the plain name with the
        ''' two-string overload below, and VB tells them apart by parameter list: one request
        ''' argument binds here, two strings bind there.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function GetELabLibSubKeyParseAsync(ByVal request As miteNo.ServiceReference3.GetELabLibSubKeyParseRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference3.GetELabLibSubKeyParseResponse) Implements miteNo.ServiceReference3.ELabLibServiceSoap.GetELabLibSubKeyParseAsync
            ' Channel's Task is handed back unawaited, so completion and faults are observed by
            ' the caller.
            Return MyBase.Channel.GetELabLibSubKeyParseAsync(request)
        End Function
        
        ''' <summary>
        ''' The body matches the synchronous overload field for field; keep the two in step.
        ''' </summary>
        Public Function GetELabLibSubKeyParseAsync(ByVal param As String, ByVal bzcode As String) As System.Threading.Tasks.Task(Of miteNo.ServiceReference3.GetELabLibSubKeyParseResponse)
            Dim inValue As miteNo.ServiceReference3.GetELabLibSubKeyParseRequest = New miteNo.ServiceReference3.GetELabLibSubKeyParseRequest()
            inValue.Body = New miteNo.ServiceReference3.GetELabLibSubKeyParseRequestBody()
            inValue.Body.param = param
            inValue.Body.bzcode = bzcode
            ' The cast lands in the plain-named async member above. Its Task is returned
            ' unchanged, so awaiting it yields GetELabLibSubKeyParseResponse.
            Return CType(Me,miteNo.ServiceReference3.ELabLibServiceSoap).GetELabLibSubKeyParseAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Message-level member for GetELabSpcLib. The flat overload takes no arguments, so the
        ''' plain name is shared with it, and a call with a single request argument binds here.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function GetELabSpcLib(ByVal request As miteNo.ServiceReference3.GetELabSpcLibRequest) As miteNo.ServiceReference3.GetELabSpcLibResponse Implements miteNo.ServiceReference3.ELabLibServiceSoap.GetELabSpcLib
            ' Channel's response is returned untouched; the result string is inside Body.
            Return MyBase.Channel.GetELabSpcLib(request)
        End Function
        
        ''' <summary>
        ''' Takes no arguments. The request still gets a newly created body with no fields set, so
        ''' the call shape matches every other operation.
        ''' </summary>
        Public Function GetELabSpcLib() As String
            Dim inValue As miteNo.ServiceReference3.GetELabSpcLibRequest = New miteNo.ServiceReference3.GetELabSpcLibRequest()
            inValue.Body = New miteNo.ServiceReference3.GetELabSpcLibRequestBody()
            ' The call blocks until the service answers, sending nothing but the empty body.
            ' Nothing here caches the result, so two calls in a row each make their own round
            ' trip.
            Dim retVal As miteNo.ServiceReference3.GetELabSpcLibResponse = CType(Me,miteNo.ServiceReference3.ELabLibServiceSoap).GetELabSpcLib(inValue)
            ' The return value is passed through as the service sent it; any parsing of the
            ' catalogue text is left to the caller.
            Return retVal.Body.GetELabSpcLibResult
        End Function
        
        ''' <summary>
        ''' Message-level async member for GetELabSpcLib. It starts the exchange and returns
        ''' Channel's Task at once, with no continuation on this side.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function GetELabSpcLibAsync(ByVal request As miteNo.ServiceReference3.GetELabSpcLibRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference3.GetELabSpcLibResponse) Implements miteNo.ServiceReference3.ELabLibServiceSoap.GetELabSpcLibAsync
            Return MyBase.Channel.GetELabSpcLibAsync(request)
        End Function
        
        ''' <summary>
        ''' No arguments. The task yields the response message, so callers unwrap
        ''' Body.GetELabSpcLibResult themselves.
        ''' </summary>
        Public Function GetELabSpcLibAsync() As System.Threading.Tasks.Task(Of miteNo.ServiceReference3.GetELabSpcLibResponse)
            Dim inValue As miteNo.ServiceReference3.GetELabSpcLibRequest = New miteNo.ServiceReference3.GetELabSpcLibRequest()
            inValue.Body = New miteNo.ServiceReference3.GetELabSpcLibRequestBody()
            ' There are no body fields to fill. The only work before the Task is creating the
            ' request and its empty body.
            Return CType(Me,miteNo.ServiceReference3.ELabLibServiceSoap).GetELabSpcLibAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Message-level member for GetELabSpcLibParse. It is plain-named like GetELabSpcLib, whose
        ''' flat overload likewise takes no arguments.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function GetELabSpcLibParse(ByVal request As miteNo.ServiceReference3.GetELabSpcLibParseRequest) As miteNo.ServiceReference3.GetELabSpcLibParseResponse Implements miteNo.ServiceReference3.ELabLibServiceSoap.GetELabSpcLibParse
            Return MyBase.Channel.GetELabSpcLibParse(request)
        End Function
        
        ''' <summary>
        ''' No arguments. The result string is returned unchanged.
        ''' </summary>
        Public Function GetELabSpcLibParse() As String
            Dim inValue As miteNo.ServiceReference3.GetELabSpcLibParseRequest = New miteNo.ServiceReference3.GetELabSpcLibParseRequest()
            inValue.Body = New miteNo.ServiceReference3.GetELabSpcLibParseRequestBody()
            ' As with GetELabSpcLib, an empty body is sent and nothing is cached, so each call is
            ' a new round trip.
            Dim retVal As miteNo.ServiceReference3.GetELabSpcLibParseResponse = CType(Me,miteNo.ServiceReference3.ELabLibServiceSoap).GetELabSpcLibParse(inValue)
            Return retVal.Body.GetELabSpcLibParseResult
        End Function
        
        ''' <summary>
        ''' Message-level async member for GetELabSpcLibParse. It returns Channel's Task unawaited,
        ''' so faults surface when the caller awaits it.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function GetELabSpcLibParseAsync(ByVal request As miteNo.ServiceReference3.GetELabSpcLibParseRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference3.GetELabSpcLibParseResponse) Implements miteNo.ServiceReference3.ELabLibServiceSoap.GetELabSpcLibParseAsync
            Return MyBase.Channel.GetELabSpcLibParseAsync(request)
        End Function
        
        ''' <summary>
        ''' Flat async overload with no arguments. It creates the request and an empty body, then
        ''' returns a Task of GetELabSpcLibParseResponse; callers read Body.GetELabSpcLibParseResult
        ''' after completion.
        ''' </summary>
        Public Function GetELabSpcLibParseAsync() As System.Threading.Tasks.Task(Of miteNo.ServiceReference3.GetELabSpcLibParseResponse)
            Dim inValue As miteNo.ServiceReference3.GetELabSpcLibParseRequest = New miteNo.ServiceReference3.GetELabSpcLibParseRequest()
            inValue.Body = New miteNo.ServiceReference3.GetELabSpcLibParseRequestBody()
            ' The cast reaches the plain-named async member above, which returns Channel's Task
            ' unchanged.
            Return CType(Me,miteNo.ServiceReference3.ELabLibServiceSoap).GetELabSpcLibParseAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Message-level member for GetFtp. It carries the interface prefix because the flat GetFtp
        ''' takes a single String, and it forwards the caller's request to Channel unchanged.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ServiceReference3_ELabLibServiceSoap_GetFtp(ByVal request As miteNo.ServiceReference3.GetFtpRequest) As miteNo.ServiceReference3.GetFtpResponse Implements miteNo.ServiceReference3.ELabLibServiceSoap.GetFtp
            Return MyBase.Channel.GetFtp(request)
        End Function
        
        ''' <summary>
        ''' param is the only field sent; the reply string is not parsed here.
        ''' </summary>
        Public Function GetFtp(ByVal param As String) As String
            Dim inValue As miteNo.ServiceReference3.GetFtpRequest = New miteNo.ServiceReference3.GetFtpRequest()
            inValue.Body = New miteNo.ServiceReference3.GetFtpRequestBody()
            inValue.Body.param = param
            ' Trace: GetFtp("F") builds Body.param "F" and reaches
            ' ServiceReference3_ELabLibServiceSoap_GetFtp through the cast. It then blocks on
            ' Channel until the reply arrives.
            Dim retVal As miteNo.ServiceReference3.GetFtpResponse = CType(Me,miteNo.ServiceReference3.ELabLibServiceSoap).GetFtp(inValue)
            Return retVal.Body.GetFtpResult
        End Function
        
        ''' <summary>
        ''' Message-level async member for GetFtp, reached by the flat async overload through the
        ''' interface.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ServiceReference3_ELabLibServiceSoap_GetFtpAsync(ByVal request As miteNo.ServiceReference3.GetFtpRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference3.GetFtpResponse) Implements miteNo.ServiceReference3.ELabLibServiceSoap.GetFtpAsync
            ' Channel's Task is returned as is. A failure in reaching Channel is thrown
            ' synchronously from here instead of being placed in the Task.
            Return MyBase.Channel.GetFtpAsync(request)
        End Function
        
        ''' <summary>
        ''' Flat async overload for GetFtp. It builds the same body as the synchronous GetFtp, then
        ''' returns a Task of GetFtpResponse. Body.GetFtpResult in that response holds the string
        ''' the synchronous overload would return.
        ''' </summary>
        Public Function GetFtpAsync(ByVal param As String) As System.Threading.Tasks.Task(Of miteNo.ServiceReference3.GetFtpResponse)
            Dim inValue As miteNo.ServiceReference3.GetFtpRequest = New miteNo.ServiceReference3.GetFtpRequest()
            inValue.Body = New miteNo.ServiceReference3.GetFtpRequestBody()
            inValue.Body.param = param
            ' The cast reaches ServiceReference3_ELabLibServiceSoap_GetFtpAsync. Awaiting the
            ' returned Task rethrows a service fault on the caller's side.
            Return CType(Me,miteNo.ServiceReference3.ELabLibServiceSoap).GetFtpAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Message-level member for GetFtpParse. Like GetFtp's, it is prefixed because its flat
        ''' overload takes one String.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ServiceReference3_ELabLibServiceSoap_GetFtpParse(ByVal request As miteNo.ServiceReference3.GetFtpParseRequest) As miteNo.ServiceReference3.GetFtpParseResponse Implements miteNo.ServiceReference3.ELabLibServiceSoap.GetFtpParse
            Return MyBase.Channel.GetFtpParse(request)
        End Function
        
        ''' <summary>
        ''' Sends the same single param as GetFtp, but invokes GetFtpParse.
        ''' </summary>
        Public Function GetFtpParse(ByVal param As String) As String
            Dim inValue As miteNo.ServiceReference3.GetFtpParseRequest = New miteNo.ServiceReference3.GetFtpParseRequest()
            inValue.Body = New miteNo.ServiceReference3.GetFtpParseRequestBody()
            inValue.Body.param = param
            Dim retVal As miteNo.ServiceReference3.GetFtpParseResponse = CType(Me,miteNo.ServiceReference3.ELabLibServiceSoap).GetFtpParse(inValue)
            ' GetFtpParseResult, the field belonging to this response type, is returned without
            ' change.
            Return retVal.Body.GetFtpParseResult
        End Function
        
        ''' <summary>
        ''' Message-level async member for GetFtpParse. It returns Channel's Task unawaited.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ServiceReference3_ELabLibServiceSoap_GetFtpParseAsync(ByVal request As miteNo.ServiceReference3.GetFtpParseRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference3.GetFtpParseResponse) Implements miteNo.ServiceReference3.ELabLibServiceSoap.GetFtpParseAsync
            Return MyBase.Channel.GetFtpParseAsync(request)
        End Function
        
        ''' <summary>
        ''' Flat async overload for GetFtpParse: one String in, a Task of GetFtpParseResponse out.
        ''' The caller unwraps Body.GetFtpParseResult after completion.
        ''' </summary>
        Public Function GetFtpParseAsync(ByVal param As String) As System.Threading.Tasks.Task(Of miteNo.ServiceReference3.GetFtpParseResponse)
            Dim inValue As miteNo.ServiceReference3.GetFtpParseRequest = New miteNo.ServiceReference3.GetFtpParseRequest()
            inValue.Body = New miteNo.ServiceReference3.GetFtpParseRequestBody()
            inValue.Body.param = param
            ' The cast routes through ServiceReference3_ELabLibServiceSoap_GetFtpParseAsync, the
            ' same member that interface callers reach.
            Return CType(Me,miteNo.ServiceReference3.ELabLibServiceSoap).GetFtpParseAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Message-level member for GetAuth. It keeps the plain name since the flat overload takes
        ''' two strings. The caller's request goes to Channel as is, with whatever id and password
        ''' it holds.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function GetAuth(ByVal request As miteNo.ServiceReference3.GetAuthRequest) As miteNo.ServiceReference3.GetAuthResponse Implements miteNo.ServiceReference3.ELabLibServiceSoap.GetAuth
            Return MyBase.Channel.GetAuth(request)
        End Function
        
        ''' <summary>
        ''' id and password are copied into the body unchanged, with no trimming or encoding. The
        ''' returned string is not examined here; deciding whether the login succeeded belongs to
        ''' the caller.
        ''' </summary>
        Public Function GetAuth(ByVal id As String, ByVal password As String) As String
            Dim inValue As miteNo.ServiceReference3.GetAuthRequest = New miteNo.ServiceReference3.GetAuthRequest()
            inValue.Body = New miteNo.ServiceReference3.GetAuthRequestBody()
            ' id and password are both String, so reversed arguments compile and send the password
            ' in the id field. Named arguments such as id:= and password:= prevent that.
            inValue.Body.id = id
            inValue.Body.password = password
            Dim retVal As miteNo.ServiceReference3.GetAuthResponse = CType(Me,miteNo.ServiceReference3.ELabLibServiceSoap).GetAuth(inValue)
            Return retVal.Body.GetAuthResult
        End Function
        
        ''' <summary>
        ''' Message-level async member for GetAuth. It is plain-named and public beside the
        ''' two-string async overload, and it returns Channel's Task without awaiting.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function GetAuthAsync(ByVal request As miteNo.ServiceReference3.GetAuthRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference3.GetAuthResponse) Implements miteNo.ServiceReference3.ELabLibServiceSoap.GetAuthAsync
            Return MyBase.Channel.GetAuthAsync(request)
        End Function
        
        ''' <summary>
        ''' The task yields the response message; the login outcome is in Body.GetAuthResult once it
        ''' completes.
        ''' </summary>
        Public Function GetAuthAsync(ByVal id As String, ByVal password As String) As System.Threading.Tasks.Task(Of miteNo.ServiceReference3.GetAuthResponse)
            Dim inValue As miteNo.ServiceReference3.GetAuthRequest = New miteNo.ServiceReference3.GetAuthRequest()
            inValue.Body = New miteNo.ServiceReference3.GetAuthRequestBody()
            inValue.Body.id = id
            inValue.Body.password = password
            ' The request holding the credentials is built here. It is handed through the
            ' interface to the plain-named GetAuthAsync, which passes it to Channel.
            Return CType(Me,miteNo.ServiceReference3.ELabLibServiceSoap).GetAuthAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Message-level member for GetLastONO. The flat overload takes four strings, so this
        ''' request-taking member keeps the plain name.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function GetLastONO(ByVal request As miteNo.ServiceReference3.GetLastONORequest) As miteNo.ServiceReference3.GetLastONOResponse Implements miteNo.ServiceReference3.ELabLibServiceSoap.GetLastONO
            Return MyBase.Channel.GetLastONO(request)
        End Function
        
        ''' <summary>
        ''' The four identifiers travel together as one lookup key and are passed as given. A
        ''' Nothing or empty part is not rejected before the call.
        ''' </summary>
        Public Function GetLastONO(ByVal cid As String, ByVal hosnum As String, ByVal cno As String, ByVal wno As String) As String
            ' Worked call: GetLastONO("C1", "H2", "N3", "W4") sets cid "C1", hosnum "H2", cno "N3"
            ' and wno "W4". All four parameters are String, so a misordered call compiles and
            ' sends the values in the wrong fields.
            Dim inValue As miteNo.ServiceReference3.GetLastONORequest = New miteNo.ServiceReference3.GetLastONORequest()
            inValue.Body = New miteNo.ServiceReference3.GetLastONORequestBody()
            inValue.Body.cid = cid
            inValue.Body.hosnum = hosnum
            inValue.Body.cno = cno
            inValue.Body.wno = wno
            ' The call blocks until the reply arrives. The four fields travel together in one
            ' request; there is no separate call per identifier.
            Dim retVal As miteNo.ServiceReference3.GetLastONOResponse = CType(Me,miteNo.ServiceReference3.ELabLibServiceSoap).GetLastONO(inValue)
            ' GetLastONOResult is returned as a string; any numeric conversion is left to the
            ' caller.
            Return retVal.Body.GetLastONOResult
        End Function
        
        ''' <summary>
        ''' Message-level async member for GetLastONO. It is plain-named beside the four-string
        ''' async overload and returns Channel's Task unawaited.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function GetLastONOAsync(ByVal request As miteNo.ServiceReference3.GetLastONORequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference3.GetLastONOResponse) Implements miteNo.ServiceReference3.ELabLibServiceSoap.GetLastONOAsync
            Return MyBase.Channel.GetLastONOAsync(request)
        End Function
        
        ''' <summary>
        ''' Flat async overload for GetLastONO. It fills cid, hosnum, cno and wno just as the
        ''' synchronous overload does, then returns a Task of GetLastONOResponse. The string is in
        ''' Body.GetLastONOResult once the Task completes.
        ''' </summary>
        Public Function GetLastONOAsync(ByVal cid As String, ByVal hosnum As String, ByVal cno As String, ByVal wno As String) As System.Threading.Tasks.Task(Of miteNo.ServiceReference3.GetLastONOResponse)
            Dim inValue As miteNo.ServiceReference3.GetLastONORequest = New miteNo.ServiceReference3.GetLastONORequest()
            inValue.Body = New miteNo.ServiceReference3.GetLastONORequestBody()
            inValue.Body.cid = cid
            inValue.Body.hosnum = hosnum
            inValue.Body.cno = cno
            inValue.Body.wno = wno
            ' The four assignments above mirror the synchronous overload. If a field is added to
            ' this operation, both overloads need it, or the two paths send different bodies.
            Return CType(Me,miteNo.ServiceReference3.ELabLibServiceSoap).GetLastONOAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Message-level member for GetLastONOParse. It is prefixed because its flat overload takes
        ''' one String.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ServiceReference3_ELabLibServiceSoap_GetLastONOParse(ByVal request As miteNo.ServiceReference3.GetLastONOParseRequest) As miteNo.ServiceReference3.GetLastONOParseResponse Implements miteNo.ServiceReference3.ELabLibServiceSoap.GetLastONOParse
            Return MyBase.Channel.GetLastONOParse(request)
        End Function
        
        ''' <summary>
        ''' strData is passed whole; this method does not split or parse it.
        ''' </summary>
        Public Function GetLastONOParse(ByVal strData As String) As String
            Dim inValue As miteNo.ServiceReference3.GetLastONOParseRequest = New miteNo.ServiceReference3.GetLastONOParseRequest()
            inValue.Body = New miteNo.ServiceReference3.GetLastONOParseRequestBody()
            ' The body field here is strData, not param as in GetELabLibMaster or GetFtp. Code
            ' copied from one of those operations needs the field renamed.
            inValue.Body.strData = strData
            Dim retVal As miteNo.ServiceReference3.GetLastONOParseResponse = CType(Me,miteNo.ServiceReference3.ELabLibServiceSoap).GetLastONOParse(inValue)
            Return retVal.Body.GetLastONOParseResult
        End Function
        
        ''' <summary>
        ''' Message-level async member for GetLastONOParse. It returns Channel's Task as the flat
        ''' async overload receives it.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ServiceReference3_ELabLibServiceSoap_GetLastONOParseAsync(ByVal request As miteNo.ServiceReference3.GetLastONOParseRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference3.GetLastONOParseResponse) Implements miteNo.ServiceReference3.ELabLibServiceSoap.GetLastONOParseAsync
            Return MyBase.Channel.GetLastONOParseAsync(request)
        End Function
        
        ''' <summary>
        ''' Flat async overload for GetLastONOParse. strData goes whole into the body, and the Task
        ''' yields GetLastONOParseResponse, with the string in Body.GetLastONOParseResult.
        ''' </summary>
        Public Function GetLastONOParseAsync(ByVal strData As String) As System.Threading.Tasks.Task(Of miteNo.ServiceReference3.GetLastONOParseResponse)
            Dim inValue As miteNo.ServiceReference3.GetLastONOParseRequest = New miteNo.ServiceReference3.GetLastONOParseRequest()
            inValue.Body = New miteNo.ServiceReference3.GetLastONOParseRequestBody()
            inValue.Body.strData = strData
            Return CType(Me,miteNo.ServiceReference3.ELabLibServiceSoap).GetLastONOParseAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Message-level member for GetLastLibDate. It is plain-named because the flat overload
        ''' takes no arguments.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function GetLastLibDate(ByVal request As miteNo.ServiceReference3.GetLastLibDateRequest) As miteNo.ServiceReference3.GetLastLibDateResponse Implements miteNo.ServiceReference3.ELabLibServiceSoap.GetLastLibDate
            Return MyBase.Channel.GetLastLibDate(request)
        End Function
        
        ''' <summary>
        ''' No arguments. The returned string is passed back without conversion to a date, so its
        ''' format is whatever the service produces.
        ''' </summary>
        Public Function GetLastLibDate() As String
            Dim inValue As miteNo.ServiceReference3.GetLastLibDateRequest = New miteNo.ServiceReference3.GetLastLibDateRequest()
            inValue.Body = New miteNo.ServiceReference3.GetLastLibDateRequestBody()
            ' Each call is its own round trip. Nothing here keeps the last value, so repeated
            ' calls query the service again.
            Dim retVal As miteNo.ServiceReference3.GetLastLibDateResponse = CType(Me,miteNo.ServiceReference3.ELabLibServiceSoap).GetLastLibDate(inValue)
            Return retVal.Body.GetLastLibDateResult
        End Function
        
        ''' <summary>
        ''' Message-level async member for GetLastLibDate. It returns Channel's Task unawaited.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function GetLastLibDateAsync(ByVal request As miteNo.ServiceReference3.GetLastLibDateRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference3.GetLastLibDateResponse) Implements miteNo.ServiceReference3.ELabLibServiceSoap.GetLastLibDateAsync
            Return MyBase.Channel.GetLastLibDateAsync(request)
        End Function
        
        ''' <summary>
        ''' The task yields the response message; a date conversion, if any, belongs to the caller.
        ''' </summary>
        Public Function GetLastLibDateAsync() As System.Threading.Tasks.Task(Of miteNo.ServiceReference3.GetLastLibDateResponse)
            Dim inValue As miteNo.ServiceReference3.GetLastLibDateRequest = New miteNo.ServiceReference3.GetLastLibDateRequest()
            inValue.Body = New miteNo.ServiceReference3.GetLastLibDateRequestBody()
            ' There are no fields to fill, so the Task is requested as soon as the empty body
            ' exists.
            Return CType(Me,miteNo.ServiceReference3.ELabLibServiceSoap).GetLastLibDateAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Message-level member for HRequestServerSend. It is prefixed because its flat overload
        ''' takes one String. Its response carries an Integer result, not a String.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ServiceReference3_ELabLibServiceSoap_HRequestServerSend(ByVal request As miteNo.ServiceReference3.HRequestServerSendRequest) As miteNo.ServiceReference3.HRequestServerSendResponse Implements miteNo.ServiceReference3.ELabLibServiceSoap.HRequestServerSend
            Return MyBase.Channel.HRequestServerSend(request)
        End Function
        
        ''' <summary>
        ''' requestXml is sent as a plain string, and nothing here checks that it is well-formed
        ''' XML, so malformed text reaches the service as is. The Integer result is returned
        ''' unchanged; its meaning is defined by the service, and callers must check it themselves
        ''' because no exception is raised for any particular value.
        ''' </summary>
        Public Function HRequestServerSend(ByVal requestXml As String) As Integer
            Dim inValue As miteNo.ServiceReference3.HRequestServerSendRequest = New miteNo.ServiceReference3.HRequestServerSendRequest()
            inValue.Body = New miteNo.ServiceReference3.HRequestServerSendRequestBody()
            inValue.Body.requestXml = requestXml
            ' Trace: HRequestServerSend(text) puts that text in Body.requestXml and passes it
            ' through ServiceReference3_ELabLibServiceSoap_HRequestServerSend to Channel. The call
            ' then blocks until the Integer reply arrives.
            Dim retVal As miteNo.ServiceReference3.HRequestServerSendResponse = CType(Me,miteNo.ServiceReference3.ELabLibServiceSoap).HRequestServerSend(inValue)
            ' Under Option Strict this Return compiles only because the result field converts to
            ' Integer without narrowing.
            Return retVal.Body.HRequestServerSendResult
        End Function
        
        ''' <summary>
        ''' Message-level async member for HRequestServerSend. It is prefixed like the synchronous
        ''' member and returns Channel's Task unawaited.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ServiceReference3_ELabLibServiceSoap_HRequestServerSendAsync(ByVal request As miteNo.ServiceReference3.HRequestServerSendRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference3.HRequestServerSendResponse) Implements miteNo.ServiceReference3.ELabLibServiceSoap.HRequestServerSendAsync
            Return MyBase.Channel.HRequestServerSendAsync(request)
        End Function
        
        ''' <summary>
        ''' The task yields HRequestServerSendResponse; the Integer sits in
        ''' Body.HRequestServerSendResult and must be read after completion.
        ''' </summary>
        Public Function HRequestServerSendAsync(ByVal requestXml As String) As System.Threading.Tasks.Task(Of miteNo.ServiceReference3.HRequestServerSendResponse)
            Dim inValue As miteNo.ServiceReference3.HRequestServerSendRequest = New miteNo.ServiceReference3.HRequestServerSendRequest()
            inValue.Body = New miteNo.ServiceReference3.HRequestServerSendRequestBody()
            inValue.Body.requestXml = requestXml
            ' The request object is complete before the cast. Nothing is sent until Channel starts
            ' the exchange inside the member this cast reaches.
            Return CType(Me,miteNo.ServiceReference3.ELabLibServiceSoap).HRequestServerSendAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Message-level member for HRequestServerSendParse. It has the same one-String shape as
        ''' HRequestServerSend, but its response carries a String.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ServiceReference3_ELabLibServiceSoap_HRequestServerSendParse(ByVal request As miteNo.ServiceReference3.HRequestServerSendParseRequest) As miteNo.ServiceReference3.HRequestServerSendParseResponse Implements miteNo.ServiceReference3.ELabLibServiceSoap.HRequestServerSendParse
            Return MyBase.Channel.HRequestServerSendParse(request)
        End Function
        
        ''' <summary>
        ''' requestStr is sent whole. The reply string is returned without inspection.
        ''' </summary>
        Public Function HRequestServerSendParse(ByVal requestStr As String) As String
            Dim inValue As miteNo.ServiceReference3.HRequestServerSendParseRequest = New miteNo.ServiceReference3.HRequestServerSendParseRequest()
            inValue.Body = New miteNo.ServiceReference3.HRequestServerSendParseRequestBody()
            ' The field is requestStr here, whereas HRequestServerSend uses requestXml. The two
            ' operations are not interchangeable by swapping the request type alone.
            inValue.Body.requestStr = requestStr
            Dim retVal As miteNo.ServiceReference3.HRequestServerSendParseResponse = CType(Me,miteNo.ServiceReference3.ELabLibServiceSoap).HRequestServerSendParse(inValue)
            Return retVal.Body.HRequestServerSendParseResult
        End Function
        
        ''' <summary>
        ''' Message-level async member for HRequestServerSendParse. It returns Channel's Task
        ''' without awaiting.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ServiceReference3_ELabLibServiceSoap_HRequestServerSendParseAsync(ByVal request As miteNo.ServiceReference3.HRequestServerSendParseRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference3.HRequestServerSendParseResponse) Implements miteNo.ServiceReference3.ELabLibServiceSoap.HRequestServerSendParseAsync
            Return MyBase.Channel.HRequestServerSendParseAsync(request)
        End Function
        
        ''' <summary>
        ''' Flat async overload for HRequestServerSendParse. It stores requestStr and returns a Task
        ''' of HRequestServerSendParseResponse, whose Body.HRequestServerSendParseResult holds the
        ''' reply string.
        ''' </summary>
        Public Function HRequestServerSendParseAsync(ByVal requestStr As String) As System.Threading.Tasks.Task(Of miteNo.ServiceReference3.HRequestServerSendParseResponse)
            Dim inValue As miteNo.ServiceReference3.HRequestServerSendParseRequest = New miteNo.ServiceReference3.HRequestServerSendParseRequest()
            inValue.Body = New miteNo.ServiceReference3.HRequestServerSendParseRequestBody()
            inValue.Body.requestStr = requestStr
            Return CType(Me,miteNo.ServiceReference3.ELabLibServiceSoap).HRequestServerSendParseAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Message-level member for HRequestCancel. It is plain-named because the flat overload
        ''' takes five strings, and its response carries an Integer.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function HRequestCancel(ByVal request As miteNo.ServiceReference3.HRequestCancelRequest) As miteNo.ServiceReference3.HRequestCancelResponse Implements miteNo.ServiceReference3.ELabLibServiceSoap.HRequestCancel
            Return MyBase.Channel.HRequestCancel(request)
        End Function
        
        ''' <summary>
        ''' VB identifiers are case-insensitive, so cId here and cid in GetLastONO would compile the
        ''' same either way. The spelling in this file does not change the element name sent. The
        ''' Integer result is returned without interpretation.
        ''' </summary>
        Public Function HRequestCancel(ByVal cId As String, ByVal hosNum As String, ByVal cNo As String, ByVal wNo As String, ByVal oNo As String) As Integer
            ' Worked call: HRequestCancel("C1", "H2", "N3", "W4", "O5") sets cId "C1", hosNum
            ' "H2", cNo "N3", wNo "W4" and oNo "O5". With five String parameters, a misordered
            ' call compiles and sends the values in the wrong fields, so named arguments are worth
            ' using here.
            Dim inValue As miteNo.ServiceReference3.HRequestCancelRequest = New miteNo.ServiceReference3.HRequestCancelRequest()
            inValue.Body = New miteNo.ServiceReference3.HRequestCancelRequestBody()
            inValue.Body.cId = cId
            inValue.Body.hosNum = hosNum
            inValue.Body.cNo = cNo
            inValue.Body.wNo = wNo
            inValue.Body.oNo = oNo
            ' The call blocks until the Integer reply arrives. A service fault is raised as an
            ' exception here; it does not come back as a number.
            Dim retVal As miteNo.ServiceReference3.HRequestCancelResponse = CType(Me,miteNo.ServiceReference3.ELabLibServiceSoap).HRequestCancel(inValue)
            Return retVal.Body.HRequestCancelResult
        End Function
        
        ''' <summary>
        ''' Message-level async member for HRequestCancel. It is plain-named beside the five-string
        ''' async overload and returns Channel's Task.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function HRequestCancelAsync(ByVal request As miteNo.ServiceReference3.HRequestCancelRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference3.HRequestCancelResponse) Implements miteNo.ServiceReference3.ELabLibServiceSoap.HRequestCancelAsync
            Return MyBase.Channel.HRequestCancelAsync(request)
        End Function
        
        ''' <summary>
        ''' The five identifiers are assigned in the same way as the synchronous overload. The task
        ''' yields the response message, with the Integer in Body.HRequestCancelResult.
        ''' </summary>
        Public Function HRequestCancelAsync(ByVal cId As String, ByVal hosNum As String, ByVal cNo As String, ByVal wNo As String, ByVal oNo As String) As System.Threading.Tasks.Task(Of miteNo.ServiceReference3.HRequestCancelResponse)
            Dim inValue As miteNo.ServiceReference3.HRequestCancelRequest = New miteNo.ServiceReference3.HRequestCancelRequest()
            inValue.Body = New miteNo.ServiceReference3.HRequestCancelRequestBody()
            inValue.Body.cId = cId
            inValue.Body.hosNum = hosNum
            inValue.Body.cNo = cNo
            inValue.Body.wNo = wNo
            inValue.Body.oNo = oNo
            ' The cast reaches the plain-named HRequestCancelAsync above. The five values are
            ' already in the body, so nothing about the request changes after the Task starts.
            Return CType(Me,miteNo.ServiceReference3.ELabLibServiceSoap).HRequestCancelAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Message-level member for HRequestCancelParse. It is prefixed because its flat overload
        ''' takes one String.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ServiceReference3_ELabLibServiceSoap_HRequestCancelParse(ByVal request As miteNo.ServiceReference3.HRequestCancelParseRequest) As miteNo.ServiceReference3.HRequestCancelParseResponse Implements miteNo.ServiceReference3.ELabLibServiceSoap.HRequestCancelParse
            Return MyBase.Channel.HRequestCancelParse(request)
        End Function
        
        ''' <summary>
        ''' strData is forwarded unchanged and the service's reply string is returned as received.
        ''' </summary>
        Public Function HRequestCancelParse(ByVal strData As String) As String
            Dim inValue As miteNo.ServiceReference3.HRequestCancelParseRequest = New miteNo.ServiceReference3.HRequestCancelParseRequest()
            inValue.Body = New miteNo.ServiceReference3.HRequestCancelParseRequestBody()
            ' strData is the only field, as in GetLastONOParse.
            inValue.Body.strData = strData
            Dim retVal As miteNo.ServiceReference3.HRequestCancelParseResponse = CType(Me,miteNo.ServiceReference3.ELabLibServiceSoap).HRequestCancelParse(inValue)
            Return retVal.Body.HRequestCancelParseResult
        End Function
        
        ''' <summary>
        ''' Message-level async member for HRequestCancelParse. It returns Channel's Task unawaited.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ServiceReference3_ELabLibServiceSoap_HRequestCancelParseAsync(ByVal request As miteNo.ServiceReference3.HRequestCancelParseRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference3.HRequestCancelParseResponse) Implements miteNo.ServiceReference3.ELabLibServiceSoap.HRequestCancelParseAsync
            Return MyBase.Channel.HRequestCancelParseAsync(request)
        End Function
        
        ''' <summary>
        ''' Flat async overload for HRequestCancelParse: one String in, a Task of
        ''' HRequestCancelParseResponse out. Read Body.HRequestCancelParseResult after completion.
        ''' </summary>
        Public Function HRequestCancelParseAsync(ByVal strData As String) As System.Threading.Tasks.Task(Of miteNo.ServiceReference3.HRequestCancelParseResponse)
            Dim inValue As miteNo.ServiceReference3.HRequestCancelParseRequest = New miteNo.ServiceReference3.HRequestCancelParseRequest()
            inValue.Body = New miteNo.ServiceReference3.HRequestCancelParseRequestBody()
            inValue.Body.strData = strData
            Return CType(Me,miteNo.ServiceReference3.ELabLibServiceSoap).HRequestCancelParseAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Message-level member for SRequestCancelServerReceive. It is plain-named since the flat
        ''' overload takes three strings.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function SRequestCancelServerReceive(ByVal request As miteNo.ServiceReference3.SRequestCancelServerReceiveRequest) As miteNo.ServiceReference3.SRequestCancelServerReceiveResponse Implements miteNo.ServiceReference3.ELabLibServiceSoap.SRequestCancelServerReceive
            Return MyBase.Channel.SRequestCancelServerReceive(request)
        End Function
        
        ''' <summary>
        ''' date1 and date2 are strings, not dates. No parsing, ordering or range check happens
        ''' here, so the format and the meaning of a reversed range are whatever the service
        ''' applies.
        ''' </summary>
        Public Function SRequestCancelServerReceive(ByVal sCid As String, ByVal date1 As String, ByVal date2 As String) As String
            ' Worked call: SRequestCancelServerReceive("C1", "D1", "D2") sets sCid "C1", date1
            ' "D1" and date2 "D2". All three are String, so passing the dates swapped compiles and
            ' sends them swapped.
            Dim inValue As miteNo.ServiceReference3.SRequestCancelServerReceiveRequest = New miteNo.ServiceReference3.SRequestCancelServerReceiveRequest()
            inValue.Body = New miteNo.ServiceReference3.SRequestCancelServerReceiveRequestBody()
            inValue.Body.sCid = sCid
            inValue.Body.date1 = date1
            inValue.Body.date2 = date2
            ' The call blocks for the round trip, then returns SRequestCancelServerReceiveResult
            ' as the service sent it.
            Dim retVal As miteNo.ServiceReference3.SRequestCancelServerReceiveResponse = CType(Me,miteNo.ServiceReference3.ELabLibServiceSoap).SRequestCancelServerReceive(inValue)
            Return retVal.Body.SRequestCancelServerReceiveResult
        End Function
        
        ''' <summary>
        ''' Message-level async member for SRequestCancelServerReceive. It is public under the plain
        ''' name and returns Channel's Task unawaited.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function SRequestCancelServerReceiveAsync(ByVal request As miteNo.ServiceReference3.SRequestCancelServerReceiveRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference3.SRequestCancelServerReceiveResponse) Implements miteNo.ServiceReference3.ELabLibServiceSoap.SRequestCancelServerReceiveAsync
            Return MyBase.Channel.SRequestCancelServerReceiveAsync(request)
        End Function
        
        ''' <summary>
        ''' Sends the same fields as the synchronous overload; the task yields the response message.
        ''' </summary>
        Public Function SRequestCancelServerReceiveAsync(ByVal sCid As String, ByVal date1 As String, ByVal date2 As String) As System.Threading.Tasks.Task(Of miteNo.ServiceReference3.SRequestCancelServerReceiveResponse)
            Dim inValue As miteNo.ServiceReference3.SRequestCancelServerReceiveRequest = New miteNo.ServiceReference3.SRequestCancelServerReceiveRequest()
            inValue.Body = New miteNo.ServiceReference3.SRequestCancelServerReceiveRequestBody()
            inValue.Body.sCid = sCid
            inValue.Body.date1 = date1
            inValue.Body.date2 = date2
            ' The cast reaches the plain-named async member above, which returns Channel's Task
            ' unchanged.
            Return CType(Me,miteNo.ServiceReference3.ELabLibServiceSoap).SRequestCancelServerReceiveAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Message-level member for SRequestServerReceive. It is plain-named since its flat
        ''' overload takes four strings.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function SRequestServerReceive(ByVal request As miteNo.ServiceReference3.SRequestServerReceiveRequest) As miteNo.ServiceReference3.SRequestServerReceiveResponse Implements miteNo.ServiceReference3.ELabLibServiceSoap.SRequestServerReceive
            Return MyBase.Channel.SRequestServerReceive(request)
        End Function
        
        ''' <summary>
        ''' status is forwarded as a free string alongside the date range; an unexpected value is
        ''' not caught on this side.
        ''' </summary>
        Public Function SRequestServerReceive(ByVal sCid As String, ByVal date1 As String, ByVal date2 As String, ByVal status As String) As String
            ' Worked call: SRequestServerReceive("C1", "D1", "D2", "S") sets sCid, date1, date2
            ' and status in that order. status is the only field added over
            ' SRequestCancelServerReceive.
            Dim inValue As miteNo.ServiceReference3.SRequestServerReceiveRequest = New miteNo.ServiceReference3.SRequestServerReceiveRequest()
            inValue.Body = New miteNo.ServiceReference3.SRequestServerReceiveRequestBody()
            inValue.Body.sCid = sCid
            inValue.Body.date1 = date1
            inValue.Body.date2 = date2
            inValue.Body.status = status
            ' The call blocks until the reply arrives. No retry happens here if it fails; the
            ' exception reaches the caller.
            Dim retVal As miteNo.ServiceReference3.SRequestServerReceiveResponse = CType(Me,miteNo.ServiceReference3.ELabLibServiceSoap).SRequestServerReceive(inValue)
            Return retVal.Body.SRequestServerReceiveResult
        End Function
        
        ''' <summary>
        ''' Message-level async member for SRequestServerReceive. It returns Channel's Task without
        ''' awaiting.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function SRequestServerReceiveAsync(ByVal request As miteNo.ServiceReference3.SRequestServerReceiveRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference3.SRequestServerReceiveResponse) Implements miteNo.ServiceReference3.ELabLibServiceSoap.SRequestServerReceiveAsync
            Return MyBase.Channel.SRequestServerReceiveAsync(request)
        End Function
        
        ''' <summary>
        ''' The four strings are assigned as in the synchronous overload; read
        ''' Body.SRequestServerReceiveResult after completion.
        ''' </summary>
        Public Function SRequestServerReceiveAsync(ByVal sCid As String, ByVal date1 As String, ByVal date2 As String, ByVal status As String) As System.Threading.Tasks.Task(Of miteNo.ServiceReference3.SRequestServerReceiveResponse)
            Dim inValue As miteNo.ServiceReference3.SRequestServerReceiveRequest = New miteNo.ServiceReference3.SRequestServerReceiveRequest()
            inValue.Body = New miteNo.ServiceReference3.SRequestServerReceiveRequestBody()
            inValue.Body.sCid = sCid
            inValue.Body.date1 = date1
            inValue.Body.date2 = date2
            inValue.Body.status = status
            ' The request is complete before this cast. The plain-named async member above hands
            ' it to Channel.
            Return CType(Me,miteNo.ServiceReference3.ELabLibServiceSoap).SRequestServerReceiveAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Message-level member for SRequestServerReceiveHospital. It is plain-named because its
        ''' flat overload takes five strings.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function SRequestServerReceiveHospital(ByVal request As miteNo.ServiceReference3.SRequestServerReceiveHospitalRequest) As miteNo.ServiceReference3.SRequestServerReceiveHospitalResponse Implements miteNo.ServiceReference3.ELabLibServiceSoap.SRequestServerReceiveHospital
            Return MyBase.Channel.SRequestServerReceiveHospital(request)
        End Function
        
        ''' <summary>
        ''' Same as SRequestServerReceive with sHosNum added; the assignment order has no effect on
        ''' the body.
        ''' </summary>
        Public Function SRequestServerReceiveHospital(ByVal sCid As String, ByVal sHosNum As String, ByVal date1 As String, ByVal date2 As String, ByVal status As String) As String
            ' Worked call: SRequestServerReceiveHospital("C1", "H2", "D1", "D2", "S") sets sCid
            ' "C1", sHosNum "H2", date1 "D1", date2 "D2" and status "S". Writing the call in
            ' SRequestServerReceive's order with the hospital number appended still compiles, but
            ' shifts every value from the second field onward one place.
            Dim inValue As miteNo.ServiceReference3.SRequestServerReceiveHospitalRequest = New miteNo.ServiceReference3.SRequestServerReceiveHospitalRequest()
            inValue.Body = New miteNo.ServiceReference3.SRequestServerReceiveHospitalRequestBody()
            inValue.Body.sCid = sCid
            inValue.Body.sHosNum = sHosNum
            inValue.Body.date1 = date1
            inValue.Body.date2 = date2
            inValue.Body.status = status
            Dim retVal As miteNo.ServiceReference3.SRequestServerReceiveHospitalResponse = CType(Me,miteNo.ServiceReference3.ELabLibServiceSoap).SRequestServerReceiveHospital(inValue)
            Return retVal.Body.SRequestServerReceiveHospitalResult
        End Function
        
        ''' <summary>
        ''' Message-level async member for SRequestServerReceiveHospital. It returns Channel's Task
        ''' unawaited.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function SRequestServerReceiveHospitalAsync(ByVal request As miteNo.ServiceReference3.SRequestServerReceiveHospitalRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference3.SRequestServerReceiveHospitalResponse) Implements miteNo.ServiceReference3.ELabLibServiceSoap.SRequestServerReceiveHospitalAsync
            Return MyBase.Channel.SRequestServerReceiveHospitalAsync(request)
        End Function
        
        ''' <summary>
        ''' The task yields the response message, not the string.
        ''' </summary>
        Public Function SRequestServerReceiveHospitalAsync(ByVal sCid As String, ByVal sHosNum As String, ByVal date1 As String, ByVal date2 As String, ByVal status As String) As System.Threading.Tasks.Task(Of miteNo.ServiceReference3.SRequestServerReceiveHospitalResponse)
            Dim inValue As miteNo.ServiceReference3.SRequestServerReceiveHospitalRequest = New miteNo.ServiceReference3.SRequestServerReceiveHospitalRequest()
            inValue.Body = New miteNo.ServiceReference3.SRequestServerReceiveHospitalRequestBody()
            inValue.Body.sCid = sCid
            inValue.Body.sHosNum = sHosNum
            inValue.Body.date1 = date1
            inValue.Body.date2 = date2
            inValue.Body.status = status
            ' All five fields are set before the cast, so the plain-named async member above sends
            ' a finished request.
            Return CType(Me,miteNo.ServiceReference3.ELabLibServiceSoap).SRequestServerReceiveHospitalAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Message-level member for HResultServerReceive. It is plain-named because its flat
        ''' overload takes four strings.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function HResultServerReceive(ByVal request As miteNo.ServiceReference3.HResultServerReceiveRequest) As miteNo.ServiceReference3.HResultServerReceiveResponse Implements miteNo.ServiceReference3.ELabLibServiceSoap.HResultServerReceive
            Return MyBase.Channel.HResultServerReceive(request)
        End Function
        
        ''' <summary>
        ''' The date range and status are passed through as strings, with no validation before the
        ''' call.
        ''' </summary>
        Public Function HResultServerReceive(ByVal hosNum As String, ByVal date1 As String, ByVal date2 As String, ByVal status As String) As String
            ' Worked call: HResultServerReceive("H2", "D1", "D2", "S") sets hosNum "H2", date1
            ' "D1", date2 "D2" and status "S". Unlike SRequestServerReceive, the first field is
            ' hosNum, not sCid, although both flat overloads take four strings.
            Dim inValue As miteNo.ServiceReference3.HResultServerReceiveRequest = New miteNo.ServiceReference3.HResultServerReceiveRequest()
            inValue.Body = New miteNo.ServiceReference3.HResultServerReceiveRequestBody()
            inValue.Body.hosNum = hosNum
            inValue.Body.date1 = date1
            inValue.Body.date2 = date2
            inValue.Body.status = status
            Dim retVal As miteNo.ServiceReference3.HResultServerReceiveResponse = CType(Me,miteNo.ServiceReference3.ELabLibServiceSoap).HResultServerReceive(inValue)
            ' HResultServerReceiveResult is returned as received; the string is not split into
            ' records here.
            Return retVal.Body.HResultServerReceiveResult
        End Function
        
        ''' <summary>
        ''' Message-level async member for HResultServerReceive. It returns Channel's Task without
        ''' awaiting.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function HResultServerReceiveAsync(ByVal request As miteNo.ServiceReference3.HResultServerReceiveRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference3.HResultServerReceiveResponse) Implements miteNo.ServiceReference3.ELabLibServiceSoap.HResultServerReceiveAsync
            Return MyBase.Channel.HResultServerReceiveAsync(request)
        End Function
        
        ''' <summary>
        ''' The task yields HResultServerReceiveResponse; the string is in
        ''' Body.HResultServerReceiveResult.
        ''' </summary>
        Public Function HResultServerReceiveAsync(ByVal hosNum As String, ByVal date1 As String, ByVal date2 As String, ByVal status As String) As System.Threading.Tasks.Task(Of miteNo.ServiceReference3.HResultServerReceiveResponse)
            Dim inValue As miteNo.ServiceReference3.HResultServerReceiveRequest = New miteNo.ServiceReference3.HResultServerReceiveRequest()
            inValue.Body = New miteNo.ServiceReference3.HResultServerReceiveRequestBody()
            inValue.Body.hosNum = hosNum
            inValue.Body.date1 = date1
            inValue.Body.date2 = date2
            inValue.Body.status = status
            Return CType(Me,miteNo.ServiceReference3.ELabLibServiceSoap).HResultServerReceiveAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Message-level member for HResultServerReceiveParse. It has the same four-string flat
        ''' shape as HResultServerReceive, so it keeps the plain name.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function HResultServerReceiveParse(ByVal request As miteNo.ServiceReference3.HResultServerReceiveParseRequest) As miteNo.ServiceReference3.HResultServerReceiveParseResponse Implements miteNo.ServiceReference3.ELabLibServiceSoap.HResultServerReceiveParse
            Return MyBase.Channel.HResultServerReceiveParse(request)
        End Function
        
        ''' <summary>
        ''' Takes the same arguments as HResultServerReceive; only the operation invoked and the
        ''' result field read differ.
        ''' </summary>
        Public Function HResultServerReceiveParse(ByVal hosNum As String, ByVal date1 As String, ByVal date2 As String, ByVal status As String) As String
            Dim inValue As miteNo.ServiceReference3.HResultServerReceiveParseRequest = New miteNo.ServiceReference3.HResultServerReceiveParseRequest()
            inValue.Body = New miteNo.ServiceReference3.HResultServerReceiveParseRequestBody()
            inValue.Body.hosNum = hosNum
            inValue.Body.date1 = date1
            inValue.Body.date2 = date2
            inValue.Body.status = status
            Dim retVal As miteNo.ServiceReference3.HResultServerReceiveParseResponse = CType(Me,miteNo.ServiceReference3.ELabLibServiceSoap).HResultServerReceiveParse(inValue)
            Return retVal.Body.HResultServerReceiveParseResult
        End Function
        
        ''' <summary>
        ''' Message-level async member for HResultServerReceiveParse. It returns Channel's Task
        ''' unawaited.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function HResultServerReceiveParseAsync(ByVal request As miteNo.ServiceReference3.HResultServerReceiveParseRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference3.HResultServerReceiveParseResponse) Implements miteNo.ServiceReference3.ELabLibServiceSoap.HResultServerReceiveParseAsync
            Return MyBase.Channel.HResultServerReceiveParseAsync(request)
        End Function
        
        ''' <summary>
        ''' Flat async overload for HResultServerReceiveParse. It fills the same four fields as the
        ''' synchronous overload and returns a Task of HResultServerReceiveParseResponse; the string
        ''' is in Body.HResultServerReceiveParseResult after completion.
        ''' </summary>
        Public Function HResultServerReceiveParseAsync(ByVal hosNum As String, ByVal date1 As String, ByVal date2 As String, ByVal status As String) As System.Threading.Tasks.Task(Of miteNo.ServiceReference3.HResultServerReceiveParseResponse)
            Dim inValue As miteNo.ServiceReference3.HResultServerReceiveParseRequest = New miteNo.ServiceReference3.HResultServerReceiveParseRequest()
            inValue.Body = New miteNo.ServiceReference3.HResultServerReceiveParseRequestBody()
            inValue.Body.hosNum = hosNum
            inValue.Body.date1 = date1
            inValue.Body.date2 = date2
            inValue.Body.status = status
            Return CType(Me,miteNo.ServiceReference3.ELabLibServiceSoap).HResultServerReceiveParseAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Message-level member for HResultServerReceivePatient. The flat overload takes three
        ''' strings, so this member keeps the plain name.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function HResultServerReceivePatient(ByVal request As miteNo.ServiceReference3.HResultServerReceivePatientRequest) As miteNo.ServiceReference3.HResultServerReceivePatientResponse Implements miteNo.ServiceReference3.ELabLibServiceSoap.HResultServerReceivePatient
            Return MyBase.Channel.HResultServerReceivePatient(request)
        End Function
        
        ''' <summary>
        ''' Cno and Wno are passed exactly as given; an empty value is sent as empty rather than
        ''' omitted.
        ''' </summary>
        Public Function HResultServerReceivePatient(ByVal hosNum As String, ByVal Cno As String, ByVal Wno As String) As String
            ' Worked call: HResultServerReceivePatient("H2", "N3", "W4") sets hosNum "H2", Cno
            ' "N3" and Wno "W4". VB matches named arguments case-insensitively, so cno:= and Cno:=
            ' both bind to the second parameter.
            Dim inValue As miteNo.ServiceReference3.HResultServerReceivePatientRequest = New miteNo.ServiceReference3.HResultServerReceivePatientRequest()
            inValue.Body = New miteNo.ServiceReference3.HResultServerReceivePatientRequestBody()
            inValue.Body.hosNum = hosNum
            inValue.Body.Cno = Cno
            inValue.Body.Wno = Wno
            Dim retVal As miteNo.ServiceReference3.HResultServerReceivePatientResponse = CType(Me,miteNo.ServiceReference3.ELabLibServiceSoap).HResultServerReceivePatient(inValue)
            Return retVal.Body.HResultServerReceivePatientResult
        End Function
        
        ''' <summary>
        ''' Message-level async member for HResultServerReceivePatient. It returns Channel's Task
        ''' unawaited.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function HResultServerReceivePatientAsync(ByVal request As miteNo.ServiceReference3.HResultServerReceivePatientRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference3.HResultServerReceivePatientResponse) Implements miteNo.ServiceReference3.ELabLibServiceSoap.HResultServerReceivePatientAsync
            Return MyBase.Channel.HResultServerReceivePatientAsync(request)
        End Function
        
        ''' <summary>
        ''' Flat async overload for HResultServerReceivePatient, with the same three fields as the
        ''' synchronous overload. The Task yields HResultServerReceivePatientResponse, with the
        ''' string in Body.HResultServerReceivePatientResult.
        ''' </summary>
        Public Function HResultServerReceivePatientAsync(ByVal hosNum As String, ByVal Cno As String, ByVal Wno As String) As System.Threading.Tasks.Task(Of miteNo.ServiceReference3.HResultServerReceivePatientResponse)
            Dim inValue As miteNo.ServiceReference3.HResultServerReceivePatientRequest = New miteNo.ServiceReference3.HResultServerReceivePatientRequest()
            inValue.Body = New miteNo.ServiceReference3.HResultServerReceivePatientRequestBody()
            inValue.Body.hosNum = hosNum
            inValue.Body.Cno = Cno
            inValue.Body.Wno = Wno
            Return CType(Me,miteNo.ServiceReference3.ELabLibServiceSoap).HResultServerReceivePatientAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Message-level member for HResultServerReceivePatientParse. It is plain-named like
        ''' HResultServerReceivePatient, whose flat overload also takes three strings.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function HResultServerReceivePatientParse(ByVal request As miteNo.ServiceReference3.HResultServerReceivePatientParseRequest) As miteNo.ServiceReference3.HResultServerReceivePatientParseResponse Implements miteNo.ServiceReference3.ELabLibServiceSoap.HResultServerReceivePatientParse
            Return MyBase.Channel.HResultServerReceivePatientParse(request)
        End Function
        
        ''' <summary>
        ''' Takes the same arguments as HResultServerReceivePatient, but calls the Parse operation
        ''' and returns its string.
        ''' </summary>
        Public Function HResultServerReceivePatientParse(ByVal hosNum As String, ByVal Cno As String, ByVal Wno As String) As String
            Dim inValue As miteNo.ServiceReference3.HResultServerReceivePatientParseRequest = New miteNo.ServiceReference3.HResultServerReceivePatientParseRequest()
            inValue.Body = New miteNo.ServiceReference3.HResultServerReceivePatientParseRequestBody()
            inValue.Body.hosNum = hosNum
            inValue.Body.Cno = Cno
            inValue.Body.Wno = Wno
            Dim retVal As miteNo.ServiceReference3.HResultServerReceivePatientParseResponse = CType(Me,miteNo.ServiceReference3.ELabLibServiceSoap).HResultServerReceivePatientParse(inValue)
            Return retVal.Body.HResultServerReceivePatientParseResult
        End Function
        
        ''' <summary>
        ''' Message-level async member for HResultServerReceivePatientParse. It returns Channel's
        ''' Task without awaiting.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function HResultServerReceivePatientParseAsync(ByVal request As miteNo.ServiceReference3.HResultServerReceivePatientParseRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference3.HResultServerReceivePatientParseResponse) Implements miteNo.ServiceReference3.ELabLibServiceSoap.HResultServerReceivePatientParseAsync
            Return MyBase.Channel.HResultServerReceivePatientParseAsync(request)
        End Function
        
        ''' <summary>
        ''' Flat async overload for HResultServerReceivePatientParse. Callers read
        ''' Body.HResultServerReceivePatientParseResult from the completed Task.
        ''' </summary>
        Public Function HResultServerReceivePatientParseAsync(ByVal hosNum As String, ByVal Cno As String, ByVal Wno As String) As System.Threading.Tasks.Task(Of miteNo.ServiceReference3.HResultServerReceivePatientParseResponse)
            Dim inValue As miteNo.ServiceReference3.HResultServerReceivePatientParseRequest = New miteNo.ServiceReference3.HResultServerReceivePatientParseRequest()
            inValue.Body = New miteNo.ServiceReference3.HResultServerReceivePatientParseRequestBody()
            inValue.Body.hosNum = hosNum
            inValue.Body.Cno = Cno
            inValue.Body.Wno = Wno
            Return CType(Me,miteNo.ServiceReference3.ELabLibServiceSoap).HResultServerReceivePatientParseAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Message-level member for HResultServerUpdate. It is prefixed because the flat overload
        ''' takes one String, and its response carries an Integer.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ServiceReference3_ELabLibServiceSoap_HResultServerUpdate(ByVal request As miteNo.ServiceReference3.HResultServerUpdateRequest) As miteNo.ServiceReference3.HResultServerUpdateResponse Implements miteNo.ServiceReference3.ELabLibServiceSoap.HResultServerUpdate
            Return MyBase.Channel.HResultServerUpdate(request)
        End Function
        
        ''' <summary>
        ''' requestXml is forwarded without inspection. The Integer result is returned unchanged, so
        ''' callers must decide from its value whether the update took effect.
        ''' </summary>
        Public Function HResultServerUpdate(ByVal requestXml As String) As Integer
            Dim inValue As miteNo.ServiceReference3.HResultServerUpdateRequest = New miteNo.ServiceReference3.HResultServerUpdateRequest()
            inValue.Body = New miteNo.ServiceReference3.HResultServerUpdateRequestBody()
            inValue.Body.requestXml = requestXml
            ' Trace: HResultServerUpdate(text) stores the text in Body.requestXml and passes it
            ' through the prefixed member to Channel. The call then blocks until the Integer reply
            ' arrives or an exception is raised.
            Dim retVal As miteNo.ServiceReference3.HResultServerUpdateResponse = CType(Me,miteNo.ServiceReference3.ELabLibServiceSoap).HResultServerUpdate(inValue)
            ' As with HRequestServerSend, this Return compiles under Option Strict only because
            ' the field converts to Integer without narrowing.
            Return retVal.Body.HResultServerUpdateResult
        End Function
        
        ''' <summary>
        ''' Message-level async member for HResultServerUpdate. It returns Channel's Task unawaited.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ServiceReference3_ELabLibServiceSoap_HResultServerUpdateAsync(ByVal request As miteNo.ServiceReference3.HResultServerUpdateRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference3.HResultServerUpdateResponse) Implements miteNo.ServiceReference3.ELabLibServiceSoap.HResultServerUpdateAsync
            Return MyBase.Channel.HResultServerUpdateAsync(request)
        End Function
        
        ''' <summary>
        ''' The task yields the response message; the Integer is in Body.HResultServerUpdateResult.
        ''' </summary>
        Public Function HResultServerUpdateAsync(ByVal requestXml As String) As System.Threading.Tasks.Task(Of miteNo.ServiceReference3.HResultServerUpdateResponse)
            Dim inValue As miteNo.ServiceReference3.HResultServerUpdateRequest = New miteNo.ServiceReference3.HResultServerUpdateRequest()
            inValue.Body = New miteNo.ServiceReference3.HResultServerUpdateRequestBody()
            inValue.Body.requestXml = requestXml
            Return CType(Me,miteNo.ServiceReference3.ELabLibServiceSoap).HResultServerUpdateAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Message-level member for HResultServerUpdateParse. Its field is requestStr and its
        ''' result a String, unlike HResultServerUpdate's requestXml and Integer.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ServiceReference3_ELabLibServiceSoap_HResultServerUpdateParse(ByVal request As miteNo.ServiceReference3.HResultServerUpdateParseRequest) As miteNo.ServiceReference3.HResultServerUpdateParseResponse Implements miteNo.ServiceReference3.ELabLibServiceSoap.HResultServerUpdateParse
            Return MyBase.Channel.HResultServerUpdateParse(request)
        End Function
        
        ''' <summary>
        ''' requestStr is sent as given; the reply string is not examined here.
        ''' </summary>
        Public Function HResultServerUpdateParse(ByVal requestStr As String) As String
            Dim inValue As miteNo.ServiceReference3.HResultServerUpdateParseRequest = New miteNo.ServiceReference3.HResultServerUpdateParseRequest()
            inValue.Body = New miteNo.ServiceReference3.HResultServerUpdateParseRequestBody()
            inValue.Body.requestStr = requestStr
            Dim retVal As miteNo.ServiceReference3.HResultServerUpdateParseResponse = CType(Me,miteNo.ServiceReference3.ELabLibServiceSoap).HResultServerUpdateParse(inValue)
            Return retVal.Body.HResultServerUpdateParseResult
        End Function
        
        ''' <summary>
        ''' Message-level async member for HResultServerUpdateParse. It returns Channel's Task
        ''' without awaiting.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ServiceReference3_ELabLibServiceSoap_HResultServerUpdateParseAsync(ByVal request As miteNo.ServiceReference3.HResultServerUpdateParseRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference3.HResultServerUpdateParseResponse) Implements miteNo.ServiceReference3.ELabLibServiceSoap.HResultServerUpdateParseAsync
            Return MyBase.Channel.HResultServerUpdateParseAsync(request)
        End Function
        
        ''' <summary>
        ''' Flat async overload for HResultServerUpdateParse. It stores requestStr and returns a
        ''' Task of HResultServerUpdateParseResponse; read Body.HResultServerUpdateParseResult after
        ''' completion.
        ''' </summary>
        Public Function HResultServerUpdateParseAsync(ByVal requestStr As String) As System.Threading.Tasks.Task(Of miteNo.ServiceReference3.HResultServerUpdateParseResponse)
            Dim inValue As miteNo.ServiceReference3.HResultServerUpdateParseRequest = New miteNo.ServiceReference3.HResultServerUpdateParseRequest()
            inValue.Body = New miteNo.ServiceReference3.HResultServerUpdateParseRequestBody()
            inValue.Body.requestStr = requestStr
            Return CType(Me,miteNo.ServiceReference3.ELabLibServiceSoap).HResultServerUpdateParseAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Message-level member for SResultServerSend. It is prefixed because its flat overload
        ''' takes one String, and its response carries an Integer.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ServiceReference3_ELabLibServiceSoap_SResultServerSend(ByVal request As miteNo.ServiceReference3.SResultServerSendRequest) As miteNo.ServiceReference3.SResultServerSendResponse Implements miteNo.ServiceReference3.ELabLibServiceSoap.SResultServerSend
            Return MyBase.Channel.SResultServerSend(request)
        End Function
        
        ''' <summary>
        ''' resultXml is forwarded without inspection, and the Integer status from the service is
        ''' returned unchanged.
        ''' </summary>
        Public Function SResultServerSend(ByVal resultXml As String) As Integer
            Dim inValue As miteNo.ServiceReference3.SResultServerSendRequest = New miteNo.ServiceReference3.SResultServerSendRequest()
            inValue.Body = New miteNo.ServiceReference3.SResultServerSendRequestBody()
            ' The field name here is resultXml, not requestXml as in HRequestServerSend, even
            ' though both flat overloads take one String and return Integer.
            inValue.Body.resultXml = resultXml
            Dim retVal As miteNo.ServiceReference3.SResultServerSendResponse = CType(Me,miteNo.ServiceReference3.ELabLibServiceSoap).SResultServerSend(inValue)
            Return retVal.Body.SResultServerSendResult
        End Function
        
        ''' <summary>
        ''' Message-level async member for SResultServerSend. It returns Channel's Task unawaited.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ServiceReference3_ELabLibServiceSoap_SResultServerSendAsync(ByVal request As miteNo.ServiceReference3.SResultServerSendRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference3.SResultServerSendResponse) Implements miteNo.ServiceReference3.ELabLibServiceSoap.SResultServerSendAsync
            Return MyBase.Channel.SResultServerSendAsync(request)
        End Function
        
        ''' <summary>
        ''' The Integer status is in Body.SResultServerSendResult once the task completes.
        ''' </summary>
        Public Function SResultServerSendAsync(ByVal resultXml As String) As System.Threading.Tasks.Task(Of miteNo.ServiceReference3.SResultServerSendResponse)
            Dim inValue As miteNo.ServiceReference3.SResultServerSendRequest = New miteNo.ServiceReference3.SResultServerSendRequest()
            inValue.Body = New miteNo.ServiceReference3.SResultServerSendRequestBody()
            inValue.Body.resultXml = resultXml
            Return CType(Me,miteNo.ServiceReference3.ELabLibServiceSoap).SResultServerSendAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Message-level member for HLabLibMapServerSend. It is prefixed because the flat overload
        ''' takes one String, and it has an Integer result.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ServiceReference3_ELabLibServiceSoap_HLabLibMapServerSend(ByVal request As miteNo.ServiceReference3.HLabLibMapServerSendRequest) As miteNo.ServiceReference3.HLabLibMapServerSendResponse Implements miteNo.ServiceReference3.ELabLibServiceSoap.HLabLibMapServerSend
            Return MyBase.Channel.HLabLibMapServerSend(request)
        End Function
        
        ''' <summary>
        ''' requestXml is forwarded as is, and the Integer reply is not mapped to success or failure
        ''' here.
        ''' </summary>
        Public Function HLabLibMapServerSend(ByVal requestXml As String) As Integer
            Dim inValue As miteNo.ServiceReference3.HLabLibMapServerSendRequest = New miteNo.ServiceReference3.HLabLibMapServerSendRequest()
            inValue.Body = New miteNo.ServiceReference3.HLabLibMapServerSendRequestBody()
            inValue.Body.requestXml = requestXml
            ' The call blocks until the Integer reply arrives. The request text is sent once, with
            ' no retry here.
            Dim retVal As miteNo.ServiceReference3.HLabLibMapServerSendResponse = CType(Me,miteNo.ServiceReference3.ELabLibServiceSoap).HLabLibMapServerSend(inValue)
            Return retVal.Body.HLabLibMapServerSendResult
        End Function
        
        ''' <summary>
        ''' Message-level async member for HLabLibMapServerSend. It returns Channel's Task without
        ''' awaiting.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ServiceReference3_ELabLibServiceSoap_HLabLibMapServerSendAsync(ByVal request As miteNo.ServiceReference3.HLabLibMapServerSendRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference3.HLabLibMapServerSendResponse) Implements miteNo.ServiceReference3.ELabLibServiceSoap.HLabLibMapServerSendAsync
            Return MyBase.Channel.HLabLibMapServerSendAsync(request)
        End Function
        
        ''' <summary>
        ''' The Integer result is reached through Body.HLabLibMapServerSendResult after completion.
        ''' </summary>
        Public Function HLabLibMapServerSendAsync(ByVal requestXml As String) As System.Threading.Tasks.Task(Of miteNo.ServiceReference3.HLabLibMapServerSendResponse)
            Dim inValue As miteNo.ServiceReference3.HLabLibMapServerSendRequest = New miteNo.ServiceReference3.HLabLibMapServerSendRequest()
            inValue.Body = New miteNo.ServiceReference3.HLabLibMapServerSendRequestBody()
            inValue.Body.requestXml = requestXml
            Return CType(Me,miteNo.ServiceReference3.ELabLibServiceSoap).HLabLibMapServerSendAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Message-level member for HLabLibMapServerSendParse. It takes requestStr and returns a
        ''' String, whereas HLabLibMapServerSend takes requestXml and returns Integer.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ServiceReference3_ELabLibServiceSoap_HLabLibMapServerSendParse(ByVal request As miteNo.ServiceReference3.HLabLibMapServerSendParseRequest) As miteNo.ServiceReference3.HLabLibMapServerSendParseResponse Implements miteNo.ServiceReference3.ELabLibServiceSoap.HLabLibMapServerSendParse
            Return MyBase.Channel.HLabLibMapServerSendParse(request)
        End Function
        
        ''' <summary>
        ''' requestStr is passed through and the string reply is returned as received.
        ''' </summary>
        Public Function HLabLibMapServerSendParse(ByVal requestStr As String) As String
            Dim inValue As miteNo.ServiceReference3.HLabLibMapServerSendParseRequest = New miteNo.ServiceReference3.HLabLibMapServerSendParseRequest()
            inValue.Body = New miteNo.ServiceReference3.HLabLibMapServerSendParseRequestBody()
            inValue.Body.requestStr = requestStr
            Dim retVal As miteNo.ServiceReference3.HLabLibMapServerSendParseResponse = CType(Me,miteNo.ServiceReference3.ELabLibServiceSoap).HLabLibMapServerSendParse(inValue)
            Return retVal.Body.HLabLibMapServerSendParseResult
        End Function
        
        ''' <summary>
        ''' Message-level async member for HLabLibMapServerSendParse. It returns Channel's Task
        ''' unawaited.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ServiceReference3_ELabLibServiceSoap_HLabLibMapServerSendParseAsync(ByVal request As miteNo.ServiceReference3.HLabLibMapServerSendParseRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference3.HLabLibMapServerSendParseResponse) Implements miteNo.ServiceReference3.ELabLibServiceSoap.HLabLibMapServerSendParseAsync
            Return MyBase.Channel.HLabLibMapServerSendParseAsync(request)
        End Function
        
        ''' <summary>
        ''' Flat async overload for HLabLibMapServerSendParse: one String in, a Task of
        ''' HLabLibMapServerSendParseResponse out, with the string in
        ''' Body.HLabLibMapServerSendParseResult.
        ''' </summary>
        Public Function HLabLibMapServerSendParseAsync(ByVal requestStr As String) As System.Threading.Tasks.Task(Of miteNo.ServiceReference3.HLabLibMapServerSendParseResponse)
            Dim inValue As miteNo.ServiceReference3.HLabLibMapServerSendParseRequest = New miteNo.ServiceReference3.HLabLibMapServerSendParseRequest()
            inValue.Body = New miteNo.ServiceReference3.HLabLibMapServerSendParseRequestBody()
            inValue.Body.requestStr = requestStr
            Return CType(Me,miteNo.ServiceReference3.ELabLibServiceSoap).HLabLibMapServerSendParseAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Message-level member for SLabLibMapServerReceive. It is prefixed because the flat
        ''' overload takes a single String, here named sCid rather than param.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ServiceReference3_ELabLibServiceSoap_SLabLibMapServerReceive(ByVal request As miteNo.ServiceReference3.SLabLibMapServerReceiveRequest) As miteNo.ServiceReference3.SLabLibMapServerReceiveResponse Implements miteNo.ServiceReference3.ELabLibServiceSoap.SLabLibMapServerReceive
            Return MyBase.Channel.SLabLibMapServerReceive(request)
        End Function
        
        ''' <summary>
        ''' Only sCid is sent; the mapping data comes back as one unparsed string.
        ''' </summary>
        Public Function SLabLibMapServerReceive(ByVal sCid As String) As String
            Dim inValue As miteNo.ServiceReference3.SLabLibMapServerReceiveRequest = New miteNo.ServiceReference3.SLabLibMapServerReceiveRequest()
            inValue.Body = New miteNo.ServiceReference3.SLabLibMapServerReceiveRequestBody()
            ' The body field is sCid, the same name that the three S-prefixed receive operations
            ' above use for their first field.
            inValue.Body.sCid = sCid
            Dim retVal As miteNo.ServiceReference3.SLabLibMapServerReceiveResponse = CType(Me,miteNo.ServiceReference3.ELabLibServiceSoap).SLabLibMapServerReceive(inValue)
            Return retVal.Body.SLabLibMapServerReceiveResult
        End Function
        
        ''' <summary>
        ''' Message-level async member for SLabLibMapServerReceive. It returns Channel's Task
        ''' without awaiting.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ServiceReference3_ELabLibServiceSoap_SLabLibMapServerReceiveAsync(ByVal request As miteNo.ServiceReference3.SLabLibMapServerReceiveRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference3.SLabLibMapServerReceiveResponse) Implements miteNo.ServiceReference3.ELabLibServiceSoap.SLabLibMapServerReceiveAsync
            Return MyBase.Channel.SLabLibMapServerReceiveAsync(request)
        End Function
        
        ''' <summary>
        ''' Flat async overload for SLabLibMapServerReceive. It stores sCid, and the Task yields
        ''' SLabLibMapServerReceiveResponse; read Body.SLabLibMapServerReceiveResult after
        ''' completion.
        ''' </summary>
        Public Function SLabLibMapServerReceiveAsync(ByVal sCid As String) As System.Threading.Tasks.Task(Of miteNo.ServiceReference3.SLabLibMapServerReceiveResponse)
            Dim inValue As miteNo.ServiceReference3.SLabLibMapServerReceiveRequest = New miteNo.ServiceReference3.SLabLibMapServerReceiveRequest()
            inValue.Body = New miteNo.ServiceReference3.SLabLibMapServerReceiveRequestBody()
            inValue.Body.sCid = sCid
            Return CType(Me,miteNo.ServiceReference3.ELabLibServiceSoap).SLabLibMapServerReceiveAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Message-level member for SLabLibMapServerSend. It is prefixed, with a one-String flat
        ''' overload and an Integer result.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ServiceReference3_ELabLibServiceSoap_SLabLibMapServerSend(ByVal request As miteNo.ServiceReference3.SLabLibMapServerSendRequest) As miteNo.ServiceReference3.SLabLibMapServerSendResponse Implements miteNo.ServiceReference3.ELabLibServiceSoap.SLabLibMapServerSend
            Return MyBase.Channel.SLabLibMapServerSend(request)
        End Function
        
        ''' <summary>
        ''' resultXml is forwarded unchanged and the Integer reply is returned without
        ''' interpretation.
        ''' </summary>
        Public Function SLabLibMapServerSend(ByVal resultXml As String) As Integer
            Dim inValue As miteNo.ServiceReference3.SLabLibMapServerSendRequest = New miteNo.ServiceReference3.SLabLibMapServerSendRequest()
            inValue.Body = New miteNo.ServiceReference3.SLabLibMapServerSendRequestBody()
            inValue.Body.resultXml = resultXml
            Dim retVal As miteNo.ServiceReference3.SLabLibMapServerSendResponse = CType(Me,miteNo.ServiceReference3.ELabLibServiceSoap).SLabLibMapServerSend(inValue)
            ' Under Option Strict this Return relies on SLabLibMapServerSendResult converting to
            ' Integer without narrowing.
            Return retVal.Body.SLabLibMapServerSendResult
        End Function
        
        ''' <summary>
        ''' Message-level async member for SLabLibMapServerSend. It returns Channel's Task
        ''' unawaited.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ServiceReference3_ELabLibServiceSoap_SLabLibMapServerSendAsync(ByVal request As miteNo.ServiceReference3.SLabLibMapServerSendRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference3.SLabLibMapServerSendResponse) Implements miteNo.ServiceReference3.ELabLibServiceSoap.SLabLibMapServerSendAsync
            Return MyBase.Channel.SLabLibMapServerSendAsync(request)
        End Function
        
        ''' <summary>
        ''' Read Body.SLabLibMapServerSendResult from the completed task.
        ''' </summary>
        Public Function SLabLibMapServerSendAsync(ByVal resultXml As String) As System.Threading.Tasks.Task(Of miteNo.ServiceReference3.SLabLibMapServerSendResponse)
            Dim inValue As miteNo.ServiceReference3.SLabLibMapServerSendRequest = New miteNo.ServiceReference3.SLabLibMapServerSendRequest()
            inValue.Body = New miteNo.ServiceReference3.SLabLibMapServerSendRequestBody()
            inValue.Body.resultXml = resultXml
            Return CType(Me,miteNo.ServiceReference3.ELabLibServiceSoap).SLabLibMapServerSendAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Message-level member for SLabLibMapServerCreate. It is prefixed like
        ''' SLabLibMapServerSend, whose one-String, Integer-result shape it shares.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ServiceReference3_ELabLibServiceSoap_SLabLibMapServerCreate(ByVal request As miteNo.ServiceReference3.SLabLibMapServerCreateRequest) As miteNo.ServiceReference3.SLabLibMapServerCreateResponse Implements miteNo.ServiceReference3.ELabLibServiceSoap.SLabLibMapServerCreate
            Return MyBase.Channel.SLabLibMapServerCreate(request)
        End Function
        
        ''' <summary>
        ''' Has the same shape as SLabLibMapServerSend, but invokes the Create operation; a caller
        ''' switching between them changes only the operation called, not the body fields.
        ''' </summary>
        Public Function SLabLibMapServerCreate(ByVal resultXml As String) As Integer
            Dim inValue As miteNo.ServiceReference3.SLabLibMapServerCreateRequest = New miteNo.ServiceReference3.SLabLibMapServerCreateRequest()
            inValue.Body = New miteNo.ServiceReference3.SLabLibMapServerCreateRequestBody()
            inValue.Body.resultXml = resultXml
            Dim retVal As miteNo.ServiceReference3.SLabLibMapServerCreateResponse = CType(Me,miteNo.ServiceReference3.ELabLibServiceSoap).SLabLibMapServerCreate(inValue)
            Return retVal.Body.SLabLibMapServerCreateResult
        End Function
        
        ''' <summary>
        ''' Message-level async member for SLabLibMapServerCreate. It returns Channel's Task without
        ''' awaiting.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ServiceReference3_ELabLibServiceSoap_SLabLibMapServerCreateAsync(ByVal request As miteNo.ServiceReference3.SLabLibMapServerCreateRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference3.SLabLibMapServerCreateResponse) Implements miteNo.ServiceReference3.ELabLibServiceSoap.SLabLibMapServerCreateAsync
            Return MyBase.Channel.SLabLibMapServerCreateAsync(request)
        End Function
        
        ''' <summary>
        ''' Read Body.SLabLibMapServerCreateResult from the completed task.
        ''' </summary>
        Public Function SLabLibMapServerCreateAsync(ByVal resultXml As String) As System.Threading.Tasks.Task(Of miteNo.ServiceReference3.SLabLibMapServerCreateResponse)
            Dim inValue As miteNo.ServiceReference3.SLabLibMapServerCreateRequest = New miteNo.ServiceReference3.SLabLibMapServerCreateRequest()
            inValue.Body = New miteNo.ServiceReference3.SLabLibMapServerCreateRequestBody()
            inValue.Body.resultXml = resultXml
            Return CType(Me,miteNo.ServiceReference3.ELabLibServiceSoap).SLabLibMapServerCreateAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Message-level member for HLabLibMapServerReceive. It is plain-named since the flat
        ''' overload takes five strings.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function HLabLibMapServerReceive(ByVal request As miteNo.ServiceReference3.HLabLibMapServerReceiveRequest) As miteNo.ServiceReference3.HLabLibMapServerReceiveResponse Implements miteNo.ServiceReference3.ELabLibServiceSoap.HLabLibMapServerReceive
            Return MyBase.Channel.HLabLibMapServerReceive(request)
        End Function
        
        ''' <summary>
        ''' hosNum, ocsGroup, the date strings and status are copied unchanged; none is validated or
        ''' defaulted here.
        ''' </summary>
        Public Function HLabLibMapServerReceive(ByVal hosNum As String, ByVal ocsGroup As String, ByVal date1 As String, ByVal date2 As String, ByVal status As String) As String
            ' Worked call: HLabLibMapServerReceive("H2", "G1", "D1", "D2", "S") sets hosNum "H2",
            ' ocsGroup "G1", date1 "D1", date2 "D2" and status "S". Its five strings start with
            ' hosNum and ocsGroup, while SRequestServerReceiveHospital's start with sCid and
            ' sHosNum, so neither can replace the other without reordering the arguments.
            Dim inValue As miteNo.ServiceReference3.HLabLibMapServerReceiveRequest = New miteNo.ServiceReference3.HLabLibMapServerReceiveRequest()
            inValue.Body = New miteNo.ServiceReference3.HLabLibMapServerReceiveRequestBody()
            inValue.Body.hosNum = hosNum
            inValue.Body.ocsGroup = ocsGroup
            inValue.Body.date1 = date1
            inValue.Body.date2 = date2
            inValue.Body.status = status
            Dim retVal As miteNo.ServiceReference3.HLabLibMapServerReceiveResponse = CType(Me,miteNo.ServiceReference3.ELabLibServiceSoap).HLabLibMapServerReceive(inValue)
            Return retVal.Body.HLabLibMapServerReceiveResult
        End Function
        
        ''' <summary>
        ''' Message-level async member for HLabLibMapServerReceive. It returns Channel's Task
        ''' unawaited.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function HLabLibMapServerReceiveAsync(ByVal request As miteNo.ServiceReference3.HLabLibMapServerReceiveRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference3.HLabLibMapServerReceiveResponse) Implements miteNo.ServiceReference3.ELabLibServiceSoap.HLabLibMapServerReceiveAsync
            Return MyBase.Channel.HLabLibMapServerReceiveAsync(request)
        End Function
        
        ''' <summary>
        ''' Same five fields as the synchronous overload; the task yields the response message.
        ''' </summary>
        Public Function HLabLibMapServerReceiveAsync(ByVal hosNum As String, ByVal ocsGroup As String, ByVal date1 As String, ByVal date2 As String, ByVal status As String) As System.Threading.Tasks.Task(Of miteNo.ServiceReference3.HLabLibMapServerReceiveResponse)
            Dim inValue As miteNo.ServiceReference3.HLabLibMapServerReceiveRequest = New miteNo.ServiceReference3.HLabLibMapServerReceiveRequest()
            inValue.Body = New miteNo.ServiceReference3.HLabLibMapServerReceiveRequestBody()
            inValue.Body.hosNum = hosNum
            inValue.Body.ocsGroup = ocsGroup
            inValue.Body.date1 = date1
            inValue.Body.date2 = date2
            inValue.Body.status = status
            Return CType(Me,miteNo.ServiceReference3.ELabLibServiceSoap).HLabLibMapServerReceiveAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Message-level member for HLabLibMapServerReceiveParse. It is plain-named, with a
        ''' five-string flat overload.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function HLabLibMapServerReceiveParse(ByVal request As miteNo.ServiceReference3.HLabLibMapServerReceiveParseRequest) As miteNo.ServiceReference3.HLabLibMapServerReceiveParseResponse Implements miteNo.ServiceReference3.ELabLibServiceSoap.HLabLibMapServerReceiveParse
            Return MyBase.Channel.HLabLibMapServerReceiveParse(request)
        End Function
        
        ''' <summary>
        ''' Takes the same five arguments as HLabLibMapServerReceive, routed to the Parse operation.
        ''' </summary>
        Public Function HLabLibMapServerReceiveParse(ByVal hosNum As String, ByVal ocsGroup As String, ByVal date1 As String, ByVal date2 As String, ByVal status As String) As String
            Dim inValue As miteNo.ServiceReference3.HLabLibMapServerReceiveParseRequest = New miteNo.ServiceReference3.HLabLibMapServerReceiveParseRequest()
            inValue.Body = New miteNo.ServiceReference3.HLabLibMapServerReceiveParseRequestBody()
            inValue.Body.hosNum = hosNum
            inValue.Body.ocsGroup = ocsGroup
            inValue.Body.date1 = date1
            inValue.Body.date2 = date2
            inValue.Body.status = status
            Dim retVal As miteNo.ServiceReference3.HLabLibMapServerReceiveParseResponse = CType(Me,miteNo.ServiceReference3.ELabLibServiceSoap).HLabLibMapServerReceiveParse(inValue)
            Return retVal.Body.HLabLibMapServerReceiveParseResult
        End Function
        
        ''' <summary>
        ''' Message-level async member for HLabLibMapServerReceiveParse. It returns Channel's Task
        ''' without awaiting.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function HLabLibMapServerReceiveParseAsync(ByVal request As miteNo.ServiceReference3.HLabLibMapServerReceiveParseRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference3.HLabLibMapServerReceiveParseResponse) Implements miteNo.ServiceReference3.ELabLibServiceSoap.HLabLibMapServerReceiveParseAsync
            Return MyBase.Channel.HLabLibMapServerReceiveParseAsync(request)
        End Function
        
        ''' <summary>
        ''' Flat async overload for HLabLibMapServerReceiveParse, with the same five fields as the
        ''' synchronous overload. Callers read Body.HLabLibMapServerReceiveParseResult from the
        ''' completed Task.
        ''' </summary>
        Public Function HLabLibMapServerReceiveParseAsync(ByVal hosNum As String, ByVal ocsGroup As String, ByVal date1 As String, ByVal date2 As String, ByVal status As String) As System.Threading.Tasks.Task(Of miteNo.ServiceReference3.HLabLibMapServerReceiveParseResponse)
            Dim inValue As miteNo.ServiceReference3.HLabLibMapServerReceiveParseRequest = New miteNo.ServiceReference3.HLabLibMapServerReceiveParseRequest()
            inValue.Body = New miteNo.ServiceReference3.HLabLibMapServerReceiveParseRequestBody()
            inValue.Body.hosNum = hosNum
            inValue.Body.ocsGroup = ocsGroup
            inValue.Body.date1 = date1
            inValue.Body.date2 = date2
            inValue.Body.status = status
            Return CType(Me,miteNo.ServiceReference3.ELabLibServiceSoap).HLabLibMapServerReceiveParseAsync(inValue)
        End Function
        
        ''' <summary>
        ''' This operation has no request or response wrapper types. The channel returns the Integer
        ''' directly, so there is no flat overload, no Body to unwrap, and no EditorBrowsable
        ''' attribute.
        ''' </summary>
        Public Function TestHRequest() As Integer Implements miteNo.ServiceReference3.ELabLibServiceSoap.TestHRequest
            ' The interface member takes no arguments and returns Integer, so the channel's result
            ' is returned directly. VB allows this call without parentheses, and each call still
            ' invokes the operation.
            Return MyBase.Channel.TestHRequest
        End Function
        
        ''' <summary>
        ''' The task already yields Integer, so unlike the other asynchronous members there is
        ''' nothing to unwrap after completion.
        ''' </summary>
        Public Function TestHRequestAsync() As System.Threading.Tasks.Task(Of Integer) Implements miteNo.ServiceReference3.ELabLibServiceSoap.TestHRequestAsync
            ' Channel's Task of Integer is returned unawaited. A fault shows when the caller
            ' awaits it.
            Return MyBase.Channel.TestHRequestAsync
        End Function
        
        ''' <summary>
        ''' Has no wrapper, like TestHRequest; the Integer from the channel is returned as is.
        ''' </summary>
        Public Function TestSResult() As Integer Implements miteNo.ServiceReference3.ELabLibServiceSoap.TestSResult
            ' As with TestHRequest, each call makes a round trip through Channel, and the Integer
            ' comes straight back.
            Return MyBase.Channel.TestSResult
        End Function
        
        ''' <summary>
        ''' The task yields the Integer directly.
        ''' </summary>
        Public Function TestSResultAsync() As System.Threading.Tasks.Task(Of Integer) Implements miteNo.ServiceReference3.ELabLibServiceSoap.TestSResultAsync
            Return MyBase.Channel.TestSResultAsync
        End Function
        
        ''' <summary>
        ''' Message-level member for TestHMapSend. It is plain-named since the flat overload takes
        ''' three strings, and its response carries an Integer.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function TestHMapSend(ByVal request As miteNo.ServiceReference3.TestHMapSendRequest) As miteNo.ServiceReference3.TestHMapSendResponse Implements miteNo.ServiceReference3.ELabLibServiceSoap.TestHMapSend
            Return MyBase.Channel.TestHMapSend(request)
        End Function
        
        ''' <summary>
        ''' The sz-prefixed arguments are copied into the body unchanged, and the Integer reply is
        ''' returned without interpretation.
        ''' </summary>
        Public Function TestHMapSend(ByVal szCID As String, ByVal szHOSNUM As String, ByVal szOCSGROUP As String) As Integer
            ' Worked call: TestHMapSend("C1", "H2", "G1") sets szCID "C1", szHOSNUM "H2" and
            ' szOCSGROUP "G1". All three are String, so a misordered call compiles and sends the
            ' values in the wrong fields.
            Dim inValue As miteNo.ServiceReference3.TestHMapSendRequest = New miteNo.ServiceReference3.TestHMapSendRequest()
            inValue.Body = New miteNo.ServiceReference3.TestHMapSendRequestBody()
            inValue.Body.szCID = szCID
            inValue.Body.szHOSNUM = szHOSNUM
            inValue.Body.szOCSGROUP = szOCSGROUP
            Dim retVal As miteNo.ServiceReference3.TestHMapSendResponse = CType(Me,miteNo.ServiceReference3.ELabLibServiceSoap).TestHMapSend(inValue)
            Return retVal.Body.TestHMapSendResult
        End Function
        
        ''' <summary>
        ''' Message-level async member for TestHMapSend. It returns Channel's Task unawaited.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function TestHMapSendAsync(ByVal request As miteNo.ServiceReference3.TestHMapSendRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference3.TestHMapSendResponse) Implements miteNo.ServiceReference3.ELabLibServiceSoap.TestHMapSendAsync
            Return MyBase.Channel.TestHMapSendAsync(request)
        End Function
        
        ''' <summary>
        ''' The task yields TestHMapSendResponse; the Integer is in Body.TestHMapSendResult.
        ''' </summary>
        Public Function TestHMapSendAsync(ByVal szCID As String, ByVal szHOSNUM As String, ByVal szOCSGROUP As String) As System.Threading.Tasks.Task(Of miteNo.ServiceReference3.TestHMapSendResponse)
            Dim inValue As miteNo.ServiceReference3.TestHMapSendRequest = New miteNo.ServiceReference3.TestHMapSendRequest()
            inValue.Body = New miteNo.ServiceReference3.TestHMapSendRequestBody()
            inValue.Body.szCID = szCID
            inValue.Body.szHOSNUM = szHOSNUM
            inValue.Body.szOCSGROUP = szOCSGROUP
            Return CType(Me,miteNo.ServiceReference3.ELabLibServiceSoap).TestHMapSendAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Message-level member for TestSLabLibMapServerCreate. It is plain-named, with a
        ''' three-string flat overload and an Integer result.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function TestSLabLibMapServerCreate(ByVal request As miteNo.ServiceReference3.TestSLabLibMapServerCreateRequest) As miteNo.ServiceReference3.TestSLabLibMapServerCreateResponse Implements miteNo.ServiceReference3.ELabLibServiceSoap.TestSLabLibMapServerCreate
            Return MyBase.Channel.TestSLabLibMapServerCreate(request)
        End Function
        
        ''' <summary>
        ''' Takes the same three arguments as TestHMapSend, routed to TestSLabLibMapServerCreate.
        ''' </summary>
        Public Function TestSLabLibMapServerCreate(ByVal szCID As String, ByVal szHOSNUM As String, ByVal szOCSGROUP As String) As Integer
            Dim inValue As miteNo.ServiceReference3.TestSLabLibMapServerCreateRequest = New miteNo.ServiceReference3.TestSLabLibMapServerCreateRequest()
            inValue.Body = New miteNo.ServiceReference3.TestSLabLibMapServerCreateRequestBody()
            inValue.Body.szCID = szCID
            inValue.Body.szHOSNUM = szHOSNUM
            inValue.Body.szOCSGROUP = szOCSGROUP
            Dim retVal As miteNo.ServiceReference3.TestSLabLibMapServerCreateResponse = CType(Me,miteNo.ServiceReference3.ELabLibServiceSoap).TestSLabLibMapServerCreate(inValue)
            Return retVal.Body.TestSLabLibMapServerCreateResult
        End Function
        
        ''' <summary>
        ''' Message-level async member for TestSLabLibMapServerCreate. It returns Channel's Task
        ''' without awaiting.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function TestSLabLibMapServerCreateAsync(ByVal request As miteNo.ServiceReference3.TestSLabLibMapServerCreateRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference3.TestSLabLibMapServerCreateResponse) Implements miteNo.ServiceReference3.ELabLibServiceSoap.TestSLabLibMapServerCreateAsync
            Return MyBase.Channel.TestSLabLibMapServerCreateAsync(request)
        End Function
        
        ''' <summary>
        ''' Read Body.TestSLabLibMapServerCreateResult after completion.
        ''' </summary>
        Public Function TestSLabLibMapServerCreateAsync(ByVal szCID As String, ByVal szHOSNUM As String, ByVal szOCSGROUP As String) As System.Threading.Tasks.Task(Of miteNo.ServiceReference3.TestSLabLibMapServerCreateResponse)
            Dim inValue As miteNo.ServiceReference3.TestSLabLibMapServerCreateRequest = New miteNo.ServiceReference3.TestSLabLibMapServerCreateRequest()
            inValue.Body = New miteNo.ServiceReference3.TestSLabLibMapServerCreateRequestBody()
            inValue.Body.szCID = szCID
            inValue.Body.szHOSNUM = szHOSNUM
            inValue.Body.szOCSGROUP = szOCSGROUP
            Return CType(Me,miteNo.ServiceReference3.ELabLibServiceSoap).TestSLabLibMapServerCreateAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Message-level member for TestHResultServerReceiveParse. It is plain-named because the
        ''' flat overload takes no arguments.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function TestHResultServerReceiveParse(ByVal request As miteNo.ServiceReference3.TestHResultServerReceiveParseRequest) As miteNo.ServiceReference3.TestHResultServerReceiveParseResponse Implements miteNo.ServiceReference3.ELabLibServiceSoap.TestHResultServerReceiveParse
            Return MyBase.Channel.TestHResultServerReceiveParse(request)
        End Function
        
        ''' <summary>
        ''' Takes no arguments, and sends a newly created body with no fields set.
        ''' </summary>
        Public Function TestHResultServerReceiveParse() As String
            Dim inValue As miteNo.ServiceReference3.TestHResultServerReceiveParseRequest = New miteNo.ServiceReference3.TestHResultServerReceiveParseRequest()
            inValue.Body = New miteNo.ServiceReference3.TestHResultServerReceiveParseRequestBody()
            ' Even with no inputs, the request and an empty body are created fresh. Each call is
            ' therefore a separate round trip, with nothing cached.
            Dim retVal As miteNo.ServiceReference3.TestHResultServerReceiveParseResponse = CType(Me,miteNo.ServiceReference3.ELabLibServiceSoap).TestHResultServerReceiveParse(inValue)
            Return retVal.Body.TestHResultServerReceiveParseResult
        End Function
        
        ''' <summary>
        ''' Message-level async member for TestHResultServerReceiveParse. It returns Channel's Task
        ''' unawaited.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function TestHResultServerReceiveParseAsync(ByVal request As miteNo.ServiceReference3.TestHResultServerReceiveParseRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference3.TestHResultServerReceiveParseResponse) Implements miteNo.ServiceReference3.ELabLibServiceSoap.TestHResultServerReceiveParseAsync
            Return MyBase.Channel.TestHResultServerReceiveParseAsync(request)
        End Function
        
        ''' <summary>
        ''' The task yields the response message; read Body.TestHResultServerReceiveParseResult
        ''' after completion.
        ''' </summary>
        Public Function TestHResultServerReceiveParseAsync() As System.Threading.Tasks.Task(Of miteNo.ServiceReference3.TestHResultServerReceiveParseResponse)
            Dim inValue As miteNo.ServiceReference3.TestHResultServerReceiveParseRequest = New miteNo.ServiceReference3.TestHResultServerReceiveParseRequest()
            inValue.Body = New miteNo.ServiceReference3.TestHResultServerReceiveParseRequestBody()
            ' The cast reaches the plain-named async member above, which returns Channel's Task
            ' unchanged.
            Return CType(Me,miteNo.ServiceReference3.ELabLibServiceSoap).TestHResultServerReceiveParseAsync(inValue)
        End Function
    End Class
End Namespace
