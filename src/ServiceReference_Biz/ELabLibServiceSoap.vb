' Declares the WCF service contract this program uses to call a remote SOAP service. Each server
' operation appears twice: once as a blocking method and once as a Task-returning method with the
' same Action, and WCF merges each such pair into one operation. Callers pass one request object
' and get back one response object, except for the two parameterless test operations, which return
' an Integer. The interface is bound to an endpoint through its ConfigurationName, and the server
' dispatches on the Action strings, so those strings, not the VB method names, decide what is
' invoked on the wire. Option Strict forbids implicit narrowing conversions and late binding in
' this file.
Option Strict On
Option Explicit On


Namespace ServiceReference_Biz
    
    ''' <summary>
    ''' ConfigurationName must match the contract attribute of an endpoint in the application's
    ''' configuration. Changing this string without updating the configuration stops the channel
    ''' from being created. The GeneratedCode attribute marks the contract as produced by the
    ''' System.ServiceModel tooling, so updating the service reference rewrites this interface.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute(ConfigurationName:="ServiceReference_Biz.ELabLibServiceSoap")>  _
    Public Interface ELabLibServiceSoap
        
        ''' <summary>
        ''' The calling thread waits until the reply arrives or the binding's send timeout elapses,
        ''' which surfaces as a TimeoutException. A SOAP fault from the server is thrown as a
        ''' FaultException instead of being returned inside the response object.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetELabLibMaster", ReplyAction:="*")>  _
        Function GetELabLibMaster(ByVal request As miteNo.ServiceReference_Biz.GetELabLibMasterRequest) As miteNo.ServiceReference_Biz.GetELabLibMasterResponse
        
        ''' <summary>
        ''' Task-based twin of GetELabLibMaster. WCF pairs the two by the Async suffix and the
        ''' identical Action, so they are one operation on the wire. The pair must keep the same
        ''' request type and a Task of the same response type, or channel creation fails.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetELabLibMaster", ReplyAction:="*")>  _
        Function GetELabLibMasterAsync(ByVal request As miteNo.ServiceReference_Biz.GetELabLibMasterRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference_Biz.GetELabLibMasterResponse)
        
        ''' <summary>
        ''' The Action must stay in step with the server's operation. A server that finds no
        ''' operation for the action replies with a fault instead of running anything.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetELabSMSDataParse", ReplyAction:="*")>  _
        Function GetELabSMSDataParse(ByVal request As miteNo.ServiceReference_Biz.GetELabSMSDataParseRequest) As miteNo.ServiceReference_Biz.GetELabSMSDataParseResponse
        
        ''' <summary>
        ''' Awaiting this Task rethrows the same fault, timeout or communication exceptions that the
        ''' blocking version would throw.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetELabSMSDataParse", ReplyAction:="*")>  _
        Function GetELabSMSDataParseAsync(ByVal request As miteNo.ServiceReference_Biz.GetELabSMSDataParseRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference_Biz.GetELabSMSDataParseResponse)
        
        ''' <summary>
        ''' This is a separate operation from GetELabLibMaster, with its own Action and its own
        ''' request and response types. The server dispatches the two independently, and one call
        ''' never invokes the other.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetELabLibMasterParse", ReplyAction:="*")>  _
        Function GetELabLibMasterParse(ByVal request As miteNo.ServiceReference_Biz.GetELabLibMasterParseRequest) As miteNo.ServiceReference_Biz.GetELabLibMasterParseResponse
        
        ''' <summary>
        ''' Both GetELabLibMasterParse methods take the same request type, so one request instance
        ''' can be handed to either the blocking form or the Task form.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetELabLibMasterParse", ReplyAction:="*")>  _
        Function GetELabLibMasterParseAsync(ByVal request As miteNo.ServiceReference_Biz.GetELabLibMasterParseRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference_Biz.GetELabLibMasterParseResponse)
        
        ''' <summary>
        ''' The request object is serialized into the message body at the moment of the call, so
        ''' changing it after the call returns has no effect on what was sent.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetELabLibMasterKeyParse", ReplyAction:="*")>  _
        Function GetELabLibMasterKeyParse(ByVal request As miteNo.ServiceReference_Biz.GetELabLibMasterKeyParseRequest) As miteNo.ServiceReference_Biz.GetELabLibMasterKeyParseResponse
        
        ''' <summary>
        ''' No CancellationToken is accepted. A caller that stops waiting leaves the request in
        ''' flight until the reply or the binding timeout ends it, and aborting the channel is the
        ''' only way to cut it short.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetELabLibMasterKeyParse", ReplyAction:="*")>  _
        Function GetELabLibMasterKeyParseAsync(ByVal request As miteNo.ServiceReference_Biz.GetELabLibMasterKeyParseRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference_Biz.GetELabLibMasterKeyParseResponse)
        
        ''' <summary>
        ''' ReplyAction "*" lets the client accept the reply whatever action header it carries, so
        ''' only the request Action has to match the server. The same setting appears on every
        ''' operation in this contract.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetELabLibMasterPriorityKeyParse", ReplyAction:="*")>  _
        Function GetELabLibMasterPriorityKeyParse(ByVal request As miteNo.ServiceReference_Biz.GetELabLibMasterPriorityKeyParseRequest) As miteNo.ServiceReference_Biz.GetELabLibMasterPriorityKeyParseResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetELabLibMasterPriorityKeyParse", ReplyAction:="*")>  _
        Function GetELabLibMasterPriorityKeyParseAsync(ByVal request As miteNo.ServiceReference_Biz.GetELabLibMasterPriorityKeyParseRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference_Biz.GetELabLibMasterPriorityKeyParseResponse)
        
        ''' <summary>
        ''' Runs on the caller's thread and holds it for the whole round trip, so calling it from a
        ''' UI event handler freezes the form until the reply arrives or the call times out.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetELabLibSub", ReplyAction:="*")>  _
        Function GetELabLibSub(ByVal request As miteNo.ServiceReference_Biz.GetELabLibSubRequest) As miteNo.ServiceReference_Biz.GetELabLibSubResponse
        
        ''' <summary>
        ''' The call starts when this method is invoked, not when the Task is awaited. A Task that
        ''' is never awaited hides any fault it ends with.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetELabLibSub", ReplyAction:="*")>  _
        Function GetELabLibSubAsync(ByVal request As miteNo.ServiceReference_Biz.GetELabLibSubRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference_Biz.GetELabLibSubResponse)
        
        ''' <summary>
        ''' Dispatched by its own Action, distinct from those of GetELabLibSub and
        ''' GetELabLibSubKeyParse. The three share a name stem but nothing on the wire.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetELabLibSubParse", ReplyAction:="*")>  _
        Function GetELabLibSubParse(ByVal request As miteNo.ServiceReference_Biz.GetELabLibSubParseRequest) As miteNo.ServiceReference_Biz.GetELabLibSubParseResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetELabLibSubParse", ReplyAction:="*")>  _
        Function GetELabLibSubParseAsync(ByVal request As miteNo.ServiceReference_Biz.GetELabLibSubParseRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference_Biz.GetELabLibSubParseResponse)
        
        ''' <summary>
        ''' When a call fails with a communication error rather than a SOAP fault, the channel it
        ''' used usually ends up in the Faulted state. Further calls on that channel then fail until
        ''' a new one is opened.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetELabLibSubKeyParse", ReplyAction:="*")>  _
        Function GetELabLibSubKeyParse(ByVal request As miteNo.ServiceReference_Biz.GetELabLibSubKeyParseRequest) As miteNo.ServiceReference_Biz.GetELabLibSubKeyParseResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetELabLibSubKeyParse", ReplyAction:="*")>  _
        Function GetELabLibSubKeyParseAsync(ByVal request As miteNo.ServiceReference_Biz.GetELabLibSubKeyParseRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference_Biz.GetELabLibSubKeyParseResponse)
        
        ''' <summary>
        ''' The VB method name can change only together with its Async twin. If only one is renamed,
        ''' the two no longer pair, and WCF rejects the contract because two operations share one
        ''' Action.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetELabSpcLib", ReplyAction:="*")>  _
        Function GetELabSpcLib(ByVal request As miteNo.ServiceReference_Biz.GetELabSpcLibRequest) As miteNo.ServiceReference_Biz.GetELabSpcLibResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetELabSpcLib", ReplyAction:="*")>  _
        Function GetELabSpcLibAsync(ByVal request As miteNo.ServiceReference_Biz.GetELabSpcLibRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference_Biz.GetELabSpcLibResponse)
        
        ''' <summary>
        ''' Position in the interface has no effect on dispatch, because the server matches on the
        ''' Action. Reordering these declarations is harmless, while editing an Action string is
        ''' not.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetELabSpcLibParse", ReplyAction:="*")>  _
        Function GetELabSpcLibParse(ByVal request As miteNo.ServiceReference_Biz.GetELabSpcLibParseRequest) As miteNo.ServiceReference_Biz.GetELabSpcLibParseResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetELabSpcLibParse", ReplyAction:="*")>  _
        Function GetELabSpcLibParseAsync(ByVal request As miteNo.ServiceReference_Biz.GetELabSpcLibParseRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference_Biz.GetELabSpcLibParseResponse)
        
        ''' <summary>
        ''' Actions must be unique across operations that are not sync/async twins. Adding another
        ''' operation that reuses this Action would make the contract fail validation when a channel
        ''' is built.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetFtp", ReplyAction:="*")>  _
        Function GetFtp(ByVal request As miteNo.ServiceReference_Biz.GetFtpRequest) As miteNo.ServiceReference_Biz.GetFtpResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetFtp", ReplyAction:="*")>  _
        Function GetFtpAsync(ByVal request As miteNo.ServiceReference_Biz.GetFtpRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference_Biz.GetFtpResponse)
        
        ''' <summary>
        ''' GetFtpParse differs from GetFtp in its Action and in both its request and response
        ''' types, so the compiler stops a GetFtpRequest from being sent to this operation.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetFtpParse", ReplyAction:="*")>  _
        Function GetFtpParse(ByVal request As miteNo.ServiceReference_Biz.GetFtpParseRequest) As miteNo.ServiceReference_Biz.GetFtpParseResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetFtpParse", ReplyAction:="*")>  _
        Function GetFtpParseAsync(ByVal request As miteNo.ServiceReference_Biz.GetFtpParseRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference_Biz.GetFtpParseResponse)
        
        ''' <summary>
        ''' A failed call throws instead of returning, so code after GetAuth that reads the response
        ''' runs only when a reply was actually received and deserialized.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetAuth", ReplyAction:="*")>  _
        Function GetAuth(ByVal request As miteNo.ServiceReference_Biz.GetAuthRequest) As miteNo.ServiceReference_Biz.GetAuthResponse
        
        ''' <summary>
        ''' When awaited on a UI thread, the continuation resumes on that thread, so the form stays
        ''' responsive during the round trip, unlike with the blocking GetAuth.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetAuth", ReplyAction:="*")>  _
        Function GetAuthAsync(ByVal request As miteNo.ServiceReference_Biz.GetAuthRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference_Biz.GetAuthResponse)
        
        ''' <summary>
        ''' The contract declares no session requirement, so as far as this interface shows, each
        ''' call stands alone. Any ordering between calls is up to the callers.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetLastONO", ReplyAction:="*")>  _
        Function GetLastONO(ByVal request As miteNo.ServiceReference_Biz.GetLastONORequest) As miteNo.ServiceReference_Biz.GetLastONOResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetLastONO", ReplyAction:="*")>  _
        Function GetLastONOAsync(ByVal request As miteNo.ServiceReference_Biz.GetLastONORequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference_Biz.GetLastONOResponse)
        
        ''' <summary>
        ''' Separate from GetLastONO in both Action and message types. No operation here is marked
        ''' one-way, so each one waits for the server's reply.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetLastONOParse", ReplyAction:="*")>  _
        Function GetLastONOParse(ByVal request As miteNo.ServiceReference_Biz.GetLastONOParseRequest) As miteNo.ServiceReference_Biz.GetLastONOParseResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetLastONOParse", ReplyAction:="*")>  _
        Function GetLastONOParseAsync(ByVal request As miteNo.ServiceReference_Biz.GetLastONOParseRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference_Biz.GetLastONOParseResponse)
        
        ''' <summary>
        ''' The interface adds no conversion of its own, so whatever the reply holds reaches the
        ''' caller only through the GetLastLibDateResponse object.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetLastLibDate", ReplyAction:="*")>  _
        Function GetLastLibDate(ByVal request As miteNo.ServiceReference_Biz.GetLastLibDateRequest) As miteNo.ServiceReference_Biz.GetLastLibDateResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetLastLibDate", ReplyAction:="*")>  _
        Function GetLastLibDateAsync(ByVal request As miteNo.ServiceReference_Biz.GetLastLibDateRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference_Biz.GetLastLibDateResponse)
        
        ''' <summary>
        ''' Send in the name does not make this operation one-way. It still waits for a reply, which
        ''' is returned as an HRequestServerSendResponse.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/HRequestServerSend", ReplyAction:="*")>  _
        Function HRequestServerSend(ByVal request As miteNo.ServiceReference_Biz.HRequestServerSendRequest) As miteNo.ServiceReference_Biz.HRequestServerSendResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/HRequestServerSend", ReplyAction:="*")>  _
        Function HRequestServerSendAsync(ByVal request As miteNo.ServiceReference_Biz.HRequestServerSendRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference_Biz.HRequestServerSendResponse)
        
        ''' <summary>
        ''' Independent of HRequestServerSend, since the server picks the method from this Action.
        ''' Calling one never runs the other unless the server itself chains them.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/HRequestServerSendParse", ReplyAction:="*")>  _
        Function HRequestServerSendParse(ByVal request As miteNo.ServiceReference_Biz.HRequestServerSendParseRequest) As miteNo.ServiceReference_Biz.HRequestServerSendParseResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/HRequestServerSendParse", ReplyAction:="*")>  _
        Function HRequestServerSendParseAsync(ByVal request As miteNo.ServiceReference_Biz.HRequestServerSendParseRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference_Biz.HRequestServerSendParseResponse)
        
        ''' <summary>
        ''' This is an ordinary request–reply operation with no link to Task cancellation, and it
        ''' does not stop a pending Async call on the client.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/HRequestCancel", ReplyAction:="*")>  _
        Function HRequestCancel(ByVal request As miteNo.ServiceReference_Biz.HRequestCancelRequest) As miteNo.ServiceReference_Biz.HRequestCancelResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/HRequestCancel", ReplyAction:="*")>  _
        Function HRequestCancelAsync(ByVal request As miteNo.ServiceReference_Biz.HRequestCancelRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference_Biz.HRequestCancelResponse)
        
        ''' <summary>
        ''' Has its own Action and message types, separate from those of HRequestCancel, so the two
        ''' reach different server operations.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/HRequestCancelParse", ReplyAction:="*")>  _
        Function HRequestCancelParse(ByVal request As miteNo.ServiceReference_Biz.HRequestCancelParseRequest) As miteNo.ServiceReference_Biz.HRequestCancelParseResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/HRequestCancelParse", ReplyAction:="*")>  _
        Function HRequestCancelParseAsync(ByVal request As miteNo.ServiceReference_Biz.HRequestCancelParseRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference_Biz.HRequestCancelParseResponse)
        
        ''' <summary>
        ''' Despite Receive in the name, from this interface it is an outgoing request that the
        ''' client sends and then waits on for the reply.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/SRequestCancelServerReceive", ReplyAction:="*")>  _
        Function SRequestCancelServerReceive(ByVal request As miteNo.ServiceReference_Biz.SRequestCancelServerReceiveRequest) As miteNo.ServiceReference_Biz.SRequestCancelServerReceiveResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/SRequestCancelServerReceive", ReplyAction:="*")>  _
        Function SRequestCancelServerReceiveAsync(ByVal request As miteNo.ServiceReference_Biz.SRequestCancelServerReceiveRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference_Biz.SRequestCancelServerReceiveResponse)
        
        ''' <summary>
        ''' This Action is a prefix of SRequestServerReceiveHospital's Action, but Actions are
        ''' compared as whole strings, so the two never collide.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/SRequestServerReceive", ReplyAction:="*")>  _
        Function SRequestServerReceive(ByVal request As miteNo.ServiceReference_Biz.SRequestServerReceiveRequest) As miteNo.ServiceReference_Biz.SRequestServerReceiveResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/SRequestServerReceive", ReplyAction:="*")>  _
        Function SRequestServerReceiveAsync(ByVal request As miteNo.ServiceReference_Biz.SRequestServerReceiveRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference_Biz.SRequestServerReceiveResponse)
        
        ''' <summary>
        ''' Takes its own request type, not SRequestServerReceiveRequest, so data prepared for the
        ''' plain receive call cannot be passed here without building a new request.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/SRequestServerReceiveHospital", ReplyAction:="*")>  _
        Function SRequestServerReceiveHospital(ByVal request As miteNo.ServiceReference_Biz.SRequestServerReceiveHospitalRequest) As miteNo.ServiceReference_Biz.SRequestServerReceiveHospitalResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/SRequestServerReceiveHospital", ReplyAction:="*")>  _
        Function SRequestServerReceiveHospitalAsync(ByVal request As miteNo.ServiceReference_Biz.SRequestServerReceiveHospitalRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference_Biz.SRequestServerReceiveHospitalResponse)
        
        ''' <summary>
        ''' Four operations share this name stem: the plain, Parse, Patient and PatientParse forms.
        ''' Each has its own Action and message pair and reaches a separate server entry point.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/HResultServerReceive", ReplyAction:="*")>  _
        Function HResultServerReceive(ByVal request As miteNo.ServiceReference_Biz.HResultServerReceiveRequest) As miteNo.ServiceReference_Biz.HResultServerReceiveResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/HResultServerReceive", ReplyAction:="*")>  _
        Function HResultServerReceiveAsync(ByVal request As miteNo.ServiceReference_Biz.HResultServerReceiveRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference_Biz.HResultServerReceiveResponse)
        
        ''' <summary>
        ''' A test counterpart, TestHResultServerReceiveParse, has a separate Action and separate
        ''' message types, so test calls never reach this operation.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/HResultServerReceiveParse", ReplyAction:="*")>  _
        Function HResultServerReceiveParse(ByVal request As miteNo.ServiceReference_Biz.HResultServerReceiveParseRequest) As miteNo.ServiceReference_Biz.HResultServerReceiveParseResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/HResultServerReceiveParse", ReplyAction:="*")>  _
        Function HResultServerReceiveParseAsync(ByVal request As miteNo.ServiceReference_Biz.HResultServerReceiveParseRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference_Biz.HResultServerReceiveParseResponse)
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/HResultServerReceivePatient", ReplyAction:="*")>  _
        Function HResultServerReceivePatient(ByVal request As miteNo.ServiceReference_Biz.HResultServerReceivePatientRequest) As miteNo.ServiceReference_Biz.HResultServerReceivePatientResponse
        
        ''' <summary>
        ''' The request is already on its way when this method returns. Starting several of these
        ''' calls before awaiting any of them overlaps their round trips.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/HResultServerReceivePatient", ReplyAction:="*")>  _
        Function HResultServerReceivePatientAsync(ByVal request As miteNo.ServiceReference_Biz.HResultServerReceivePatientRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference_Biz.HResultServerReceivePatientResponse)
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/HResultServerReceivePatientParse", ReplyAction:="*")>  _
        Function HResultServerReceivePatientParse(ByVal request As miteNo.ServiceReference_Biz.HResultServerReceivePatientParseRequest) As miteNo.ServiceReference_Biz.HResultServerReceivePatientParseResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/HResultServerReceivePatientParse", ReplyAction:="*")>  _
        Function HResultServerReceivePatientParseAsync(ByVal request As miteNo.ServiceReference_Biz.HResultServerReceivePatientParseRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference_Biz.HResultServerReceivePatientParseResponse)
        
        ''' <summary>
        ''' The client sees only the reply object or a thrown exception. A timeout does not tell it
        ''' whether the server finished the operation, so a retry after a timeout can repeat work
        ''' the server already did.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/HResultServerUpdate", ReplyAction:="*")>  _
        Function HResultServerUpdate(ByVal request As miteNo.ServiceReference_Biz.HResultServerUpdateRequest) As miteNo.ServiceReference_Biz.HResultServerUpdateResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/HResultServerUpdate", ReplyAction:="*")>  _
        Function HResultServerUpdateAsync(ByVal request As miteNo.ServiceReference_Biz.HResultServerUpdateRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference_Biz.HResultServerUpdateResponse)
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/HResultServerUpdateParse", ReplyAction:="*")>  _
        Function HResultServerUpdateParse(ByVal request As miteNo.ServiceReference_Biz.HResultServerUpdateParseRequest) As miteNo.ServiceReference_Biz.HResultServerUpdateParseResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/HResultServerUpdateParse", ReplyAction:="*")>  _
        Function HResultServerUpdateParseAsync(ByVal request As miteNo.ServiceReference_Biz.HResultServerUpdateParseRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference_Biz.HResultServerUpdateParseResponse)
        
        ''' <summary>
        ''' No Parse counterpart exists for this operation, whereas every H-prefixed operation in
        ''' the contract has one.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/SResultServerSend", ReplyAction:="*")>  _
        Function SResultServerSend(ByVal request As miteNo.ServiceReference_Biz.SResultServerSendRequest) As miteNo.ServiceReference_Biz.SResultServerSendResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/SResultServerSend", ReplyAction:="*")>  _
        Function SResultServerSendAsync(ByVal request As miteNo.ServiceReference_Biz.SResultServerSendRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference_Biz.SResultServerSendResponse)
        
        ''' <summary>
        ''' Its message types are specific to this operation. Its Parse sibling and TestHMapSend
        ''' each use their own request and response classes.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/HLabLibMapServerSend", ReplyAction:="*")>  _
        Function HLabLibMapServerSend(ByVal request As miteNo.ServiceReference_Biz.HLabLibMapServerSendRequest) As miteNo.ServiceReference_Biz.HLabLibMapServerSendResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/HLabLibMapServerSend", ReplyAction:="*")>  _
        Function HLabLibMapServerSendAsync(ByVal request As miteNo.ServiceReference_Biz.HLabLibMapServerSendRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference_Biz.HLabLibMapServerSendResponse)
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/HLabLibMapServerSendParse", ReplyAction:="*")>  _
        Function HLabLibMapServerSendParse(ByVal request As miteNo.ServiceReference_Biz.HLabLibMapServerSendParseRequest) As miteNo.ServiceReference_Biz.HLabLibMapServerSendParseResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/HLabLibMapServerSendParse", ReplyAction:="*")>  _
        Function HLabLibMapServerSendParseAsync(ByVal request As miteNo.ServiceReference_Biz.HLabLibMapServerSendParseRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference_Biz.HLabLibMapServerSendParseResponse)
        
        ''' <summary>
        ''' Three S-prefixed map operations share a name stem: Receive, Send and Create. Each
        ''' carries its own Action, so each reaches a different server method.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/SLabLibMapServerReceive", ReplyAction:="*")>  _
        Function SLabLibMapServerReceive(ByVal request As miteNo.ServiceReference_Biz.SLabLibMapServerReceiveRequest) As miteNo.ServiceReference_Biz.SLabLibMapServerReceiveResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/SLabLibMapServerReceive", ReplyAction:="*")>  _
        Function SLabLibMapServerReceiveAsync(ByVal request As miteNo.ServiceReference_Biz.SLabLibMapServerReceiveRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference_Biz.SLabLibMapServerReceiveResponse)
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/SLabLibMapServerSend", ReplyAction:="*")>  _
        Function SLabLibMapServerSend(ByVal request As miteNo.ServiceReference_Biz.SLabLibMapServerSendRequest) As miteNo.ServiceReference_Biz.SLabLibMapServerSendResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/SLabLibMapServerSend", ReplyAction:="*")>  _
        Function SLabLibMapServerSendAsync(ByVal request As miteNo.ServiceReference_Biz.SLabLibMapServerSendRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference_Biz.SLabLibMapServerSendResponse)
        
        ''' <summary>
        ''' Has a test counterpart, TestSLabLibMapServerCreate, with a separate Action. Switching
        ''' between them means changing both the method called and the request type.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/SLabLibMapServerCreate", ReplyAction:="*")>  _
        Function SLabLibMapServerCreate(ByVal request As miteNo.ServiceReference_Biz.SLabLibMapServerCreateRequest) As miteNo.ServiceReference_Biz.SLabLibMapServerCreateResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/SLabLibMapServerCreate", ReplyAction:="*")>  _
        Function SLabLibMapServerCreateAsync(ByVal request As miteNo.ServiceReference_Biz.SLabLibMapServerCreateRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference_Biz.SLabLibMapServerCreateResponse)
        
        ''' <summary>
        ''' Like HLabLibMapServerSend, this operation has a Parse sibling, and the two are
        ''' dispatched separately by their Actions.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/HLabLibMapServerReceive", ReplyAction:="*")>  _
        Function HLabLibMapServerReceive(ByVal request As miteNo.ServiceReference_Biz.HLabLibMapServerReceiveRequest) As miteNo.ServiceReference_Biz.HLabLibMapServerReceiveResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/HLabLibMapServerReceive", ReplyAction:="*")>  _
        Function HLabLibMapServerReceiveAsync(ByVal request As miteNo.ServiceReference_Biz.HLabLibMapServerReceiveRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference_Biz.HLabLibMapServerReceiveResponse)
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/HLabLibMapServerReceiveParse", ReplyAction:="*")>  _
        Function HLabLibMapServerReceiveParse(ByVal request As miteNo.ServiceReference_Biz.HLabLibMapServerReceiveParseRequest) As miteNo.ServiceReference_Biz.HLabLibMapServerReceiveParseResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/HLabLibMapServerReceiveParse", ReplyAction:="*")>  _
        Function HLabLibMapServerReceiveParseAsync(ByVal request As miteNo.ServiceReference_Biz.HLabLibMapServerReceiveParseRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference_Biz.HLabLibMapServerReceiveParseResponse)
        
        ''' <summary>
        ''' Parameterless operation: the request carries no arguments, and the reply comes back
        ''' directly as an Integer with no request or response wrapper class.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/TestHRequest", ReplyAction:="*")>  _
        Function TestHRequest() As Integer
        
        ''' <summary>
        ''' The Task yields the same Integer that the blocking TestHRequest returns. A fault or
        ''' timeout surfaces when the Task is awaited.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/TestHRequest", ReplyAction:="*")>  _
        Function TestHRequestAsync() As System.Threading.Tasks.Task(Of Integer)
        
        ''' <summary>
        ''' Same shape as TestHRequest but with a different Action, so it reaches a different server
        ''' operation despite the identical signature.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/TestSResult", ReplyAction:="*")>  _
        Function TestSResult() As Integer
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/TestSResult", ReplyAction:="*")>  _
        Function TestSResultAsync() As System.Threading.Tasks.Task(Of Integer)
        
        ''' <summary>
        ''' Unlike the two parameterless test operations above, this test operation takes a request
        ''' object and returns a response object.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/TestHMapSend", ReplyAction:="*")>  _
        Function TestHMapSend(ByVal request As miteNo.ServiceReference_Biz.TestHMapSendRequest) As miteNo.ServiceReference_Biz.TestHMapSendResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/TestHMapSend", ReplyAction:="*")>  _
        Function TestHMapSendAsync(ByVal request As miteNo.ServiceReference_Biz.TestHMapSendRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference_Biz.TestHMapSendResponse)
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/TestSLabLibMapServerCreate", ReplyAction:="*")>  _
        Function TestSLabLibMapServerCreate(ByVal request As miteNo.ServiceReference_Biz.TestSLabLibMapServerCreateRequest) As miteNo.ServiceReference_Biz.TestSLabLibMapServerCreateResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/TestSLabLibMapServerCreate", ReplyAction:="*")>  _
        Function TestSLabLibMapServerCreateAsync(ByVal request As miteNo.ServiceReference_Biz.TestSLabLibMapServerCreateRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference_Biz.TestSLabLibMapServerCreateResponse)
        
        ''' <summary>
        ''' Takes its own test request type, so it cannot be given an
        ''' HResultServerReceiveParseRequest built for the non-test operation.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/TestHResultServerReceiveParse", ReplyAction:="*")>  _
        Function TestHResultServerReceiveParse(ByVal request As miteNo.ServiceReference_Biz.TestHResultServerReceiveParseRequest) As miteNo.ServiceReference_Biz.TestHResultServerReceiveParseResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/TestHResultServerReceiveParse", ReplyAction:="*")>  _
        Function TestHResultServerReceiveParseAsync(ByVal request As miteNo.ServiceReference_Biz.TestHResultServerReceiveParseRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference_Biz.TestHResultServerReceiveParseResponse)
    End Interface
End Namespace
