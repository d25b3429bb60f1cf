' Declares the client-side WCF contract for a remote SOAP service. Each remote operation is listed
' twice: once as a blocking method and once as a Task-returning method with the same Action, so
' WCF treats the pair as one operation and callers may use either style. Callers get an
' implementation from WCF, for example through a ChannelFactory or ClientBase over this interface.
' The endpoint whose contract setting names ServiceReference2.ELabLibServiceSoap in configuration
' supplies the address and binding. Apart from TestHRequest and TestSResult, each operation takes
' one request object and returns one response object whose types are named after the operation.
' The contract holds no state and sets no call order of its own.
Namespace ServiceReference2
    
    ''' <summary>
    ''' GeneratedCodeAttribute marks the interface as produced by the System.ServiceModel
    ''' service-reference tooling, so updating the service reference rewrites this declaration and
    ''' any hand edits are lost. ConfigurationName is the key WCF uses to find the client endpoint:
    ''' the contract attribute of an endpoint in configuration must read exactly
    ''' ServiceReference2.ELabLibServiceSoap. Renaming the interface leaves that lookup unchanged,
    ''' but editing this string means every matching endpoint entry must be edited too.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute(ConfigurationName:="ServiceReference2.ELabLibServiceSoap")>  _
    Public Interface ELabLibServiceSoap
        
        ''' <summary>
        ''' Action is the SOAP action sent with the request, and it is what the service uses to pick
        ''' the operation, so the string must match the service's own value exactly. A mismatch only
        ''' shows up at run time, when the message is rejected. A ReplyAction of "*" stops the reply
        ''' from being matched against one specific action value. The blocking call holds the
        ''' calling thread until a reply arrives or the binding's send timeout expires.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetELabLibMaster", ReplyAction:="*")>  _
        Function GetELabLibMaster(ByVal request As miteNo.ServiceReference2.GetELabLibMasterRequest) As miteNo.ServiceReference2.GetELabLibMasterResponse
        
        ''' <summary>
        ''' Shares its Action with GetELabLibMaster, and that is how WCF pairs the two methods as
        ''' one operation. When matching, WCF drops the Async suffix from the method name. The Task
        ''' completes with the same response type, and faults or channel errors surface when the
        ''' Task is awaited rather than when the method is called.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetELabLibMaster", ReplyAction:="*")>  _
        Function GetELabLibMasterAsync(ByVal request As miteNo.ServiceReference2.GetELabLibMasterRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference2.GetELabLibMasterResponse)
        
        ''' <summary>
        ''' Exposed only under its Parse name, with its own request and response types. Like every
        ''' other operation here, it has a blocking form and a Task form that share one Action.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetELabSMSDataParse", ReplyAction:="*")>  _
        Function GetELabSMSDataParse(ByVal request As miteNo.ServiceReference2.GetELabSMSDataParseRequest) As miteNo.ServiceReference2.GetELabSMSDataParseResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetELabSMSDataParse", ReplyAction:="*")>  _
        Function GetELabSMSDataParseAsync(ByVal request As miteNo.ServiceReference2.GetELabSMSDataParseRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference2.GetELabSMSDataParseResponse)
        
        ''' <summary>
        ''' The first of three Parse-style companions of GetELabLibMaster: Parse, KeyParse and
        ''' PriorityKeyParse. Each has its own Action and its own message types, so each is a
        ''' separate remote operation rather than an overload. Changing the request type of one
        ''' leaves the others untouched.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetELabLibMasterParse", ReplyAction:="*")>  _
        Function GetELabLibMasterParse(ByVal request As miteNo.ServiceReference2.GetELabLibMasterParseRequest) As miteNo.ServiceReference2.GetELabLibMasterParseResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetELabLibMasterParse", ReplyAction:="*")>  _
        Function GetELabLibMasterParseAsync(ByVal request As miteNo.ServiceReference2.GetELabLibMasterParseRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference2.GetELabLibMasterParseResponse)
        
        ''' <summary>
        ''' A distinct action from both GetELabLibMaster and GetELabLibMasterParse, so the service
        ''' handles this call separately even though all three share the GetELabLibMaster prefix.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetELabLibMasterKeyParse", ReplyAction:="*")>  _
        Function GetELabLibMasterKeyParse(ByVal request As miteNo.ServiceReference2.GetELabLibMasterKeyParseRequest) As miteNo.ServiceReference2.GetELabLibMasterKeyParseResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetELabLibMasterKeyParse", ReplyAction:="*")>  _
        Function GetELabLibMasterKeyParseAsync(ByVal request As miteNo.ServiceReference2.GetELabLibMasterKeyParseRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference2.GetELabLibMasterKeyParseResponse)
        
        ''' <summary>
        ''' Called on its own, not chained from KeyParse. To reach it, the caller builds a
        ''' GetELabLibMasterPriorityKeyParseRequest and receives the matching response type.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetELabLibMasterPriorityKeyParse", ReplyAction:="*")>  _
        Function GetELabLibMasterPriorityKeyParse(ByVal request As miteNo.ServiceReference2.GetELabLibMasterPriorityKeyParseRequest) As miteNo.ServiceReference2.GetELabLibMasterPriorityKeyParseResponse
        
        ''' <summary>
        ''' The Task form suits callers that must not block while the service works. Awaiting it
        ''' from a UI thread resumes on that thread by default, so results can be written to
        ''' controls directly.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetELabLibMasterPriorityKeyParse", ReplyAction:="*")>  _
        Function GetELabLibMasterPriorityKeyParseAsync(ByVal request As miteNo.ServiceReference2.GetELabLibMasterPriorityKeyParseRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference2.GetELabLibMasterPriorityKeyParseResponse)
        
        ''' <summary>
        ''' The Sub group follows the Master group's layout, with Parse and KeyParse companions but
        ''' no PriorityKeyParse operation.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetELabLibSub", ReplyAction:="*")>  _
        Function GetELabLibSub(ByVal request As miteNo.ServiceReference2.GetELabLibSubRequest) As miteNo.ServiceReference2.GetELabLibSubResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetELabLibSub", ReplyAction:="*")>  _
        Function GetELabLibSubAsync(ByVal request As miteNo.ServiceReference2.GetELabLibSubRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference2.GetELabLibSubResponse)
        
        ''' <summary>
        ''' Its request and response types differ from those of GetELabLibSub, so a caller switching
        ''' between the two must build a different request object, not just call a different method.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetELabLibSubParse", ReplyAction:="*")>  _
        Function GetELabLibSubParse(ByVal request As miteNo.ServiceReference2.GetELabLibSubParseRequest) As miteNo.ServiceReference2.GetELabLibSubParseResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetELabLibSubParse", ReplyAction:="*")>  _
        Function GetELabLibSubParseAsync(ByVal request As miteNo.ServiceReference2.GetELabLibSubParseRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference2.GetELabLibSubParseResponse)
        
        ''' <summary>
        ''' Shares the Action string with its Async partner below. Editing one Action without the
        ''' other would split them into two operations and break the pairing.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetELabLibSubKeyParse", ReplyAction:="*")>  _
        Function GetELabLibSubKeyParse(ByVal request As miteNo.ServiceReference2.GetELabLibSubKeyParseRequest) As miteNo.ServiceReference2.GetELabLibSubKeyParseResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetELabLibSubKeyParse", ReplyAction:="*")>  _
        Function GetELabLibSubKeyParseAsync(ByVal request As miteNo.ServiceReference2.GetELabLibSubKeyParseRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference2.GetELabLibSubKeyParseResponse)
        
        ''' <summary>
        ''' Paired with GetELabSpcLibParse below. Each has its own request class, and a caller must
        ''' construct the one that matches the variant it invokes.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetELabSpcLib", ReplyAction:="*")>  _
        Function GetELabSpcLib(ByVal request As miteNo.ServiceReference2.GetELabSpcLibRequest) As miteNo.ServiceReference2.GetELabSpcLibResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetELabSpcLib", ReplyAction:="*")>  _
        Function GetELabSpcLibAsync(ByVal request As miteNo.ServiceReference2.GetELabSpcLibRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference2.GetELabSpcLibResponse)
        
        ''' <summary>
        ''' The SOAP action differs from GetELabSpcLib's only by its Parse suffix, and that suffix
        ''' is enough for the service to route it as a separate call.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetELabSpcLibParse", ReplyAction:="*")>  _
        Function GetELabSpcLibParse(ByVal request As miteNo.ServiceReference2.GetELabSpcLibParseRequest) As miteNo.ServiceReference2.GetELabSpcLibParseResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetELabSpcLibParse", ReplyAction:="*")>  _
        Function GetELabSpcLibParseAsync(ByVal request As miteNo.ServiceReference2.GetELabSpcLibParseRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference2.GetELabSpcLibParseResponse)
        
        ''' <summary>
        ''' A request-reply operation like the others. The blocking form returns only once the whole
        ''' response message has been received and deserialised into GetFtpResponse.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetFtp", ReplyAction:="*")>  _
        Function GetFtp(ByVal request As miteNo.ServiceReference2.GetFtpRequest) As miteNo.ServiceReference2.GetFtpResponse
        
        ''' <summary>
        ''' Awaiting this Task instead of calling GetFtp keeps the caller's thread free while the
        ''' reply is outstanding. The call and its reply are otherwise the same.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetFtp", ReplyAction:="*")>  _
        Function GetFtpAsync(ByVal request As miteNo.ServiceReference2.GetFtpRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference2.GetFtpResponse)
        
        ''' <summary>
        ''' A separate operation from GetFtp with its own action and message types; it is not a
        ''' second step that must follow GetFtp on the wire.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetFtpParse", ReplyAction:="*")>  _
        Function GetFtpParse(ByVal request As miteNo.ServiceReference2.GetFtpParseRequest) As miteNo.ServiceReference2.GetFtpParseResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetFtpParse", ReplyAction:="*")>  _
        Function GetFtpParseAsync(ByVal request As miteNo.ServiceReference2.GetFtpParseRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference2.GetFtpParseResponse)
        
        ''' <summary>
        ''' One of the operations with no Parse companion in this contract. GetLastLibDate, the
        ''' S-prefixed request and result operations, the SLabLibMap operations and the Test
        ''' operations are the others.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetAuth", ReplyAction:="*")>  _
        Function GetAuth(ByVal request As miteNo.ServiceReference2.GetAuthRequest) As miteNo.ServiceReference2.GetAuthResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetAuth", ReplyAction:="*")>  _
        Function GetAuthAsync(ByVal request As miteNo.ServiceReference2.GetAuthRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference2.GetAuthResponse)
        
        ''' <summary>
        ''' The result comes back inside GetLastONOResponse. GetLastONOParse below is a distinct
        ''' remote operation with its own request type.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetLastONO", ReplyAction:="*")>  _
        Function GetLastONO(ByVal request As miteNo.ServiceReference2.GetLastONORequest) As miteNo.ServiceReference2.GetLastONOResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetLastONO", ReplyAction:="*")>  _
        Function GetLastONOAsync(ByVal request As miteNo.ServiceReference2.GetLastONORequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference2.GetLastONOResponse)
        
        ''' <summary>
        ''' Like every operation here, it is request-reply: even the Async form waits for a reply
        ''' message before its Task completes.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetLastONOParse", ReplyAction:="*")>  _
        Function GetLastONOParse(ByVal request As miteNo.ServiceReference2.GetLastONOParseRequest) As miteNo.ServiceReference2.GetLastONOParseResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetLastONOParse", ReplyAction:="*")>  _
        Function GetLastONOParseAsync(ByVal request As miteNo.ServiceReference2.GetLastONOParseRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference2.GetLastONOParseResponse)
        
        ''' <summary>
        ''' Has a single blocking form and a single Task form, with no Parse variant.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetLastLibDate", ReplyAction:="*")>  _
        Function GetLastLibDate(ByVal request As miteNo.ServiceReference2.GetLastLibDateRequest) As miteNo.ServiceReference2.GetLastLibDateResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetLastLibDate", ReplyAction:="*")>  _
        Function GetLastLibDateAsync(ByVal request As miteNo.ServiceReference2.GetLastLibDateRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference2.GetLastLibDateResponse)
        
        ''' <summary>
        ''' Starts the H-prefixed operations. Every H-prefixed operation in this contract has a
        ''' Parse companion with its own action, and no S-prefixed one does.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/HRequestServerSend", ReplyAction:="*")>  _
        Function HRequestServerSend(ByVal request As miteNo.ServiceReference2.HRequestServerSendRequest) As miteNo.ServiceReference2.HRequestServerSendResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/HRequestServerSend", ReplyAction:="*")>  _
        Function HRequestServerSendAsync(ByVal request As miteNo.ServiceReference2.HRequestServerSendRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference2.HRequestServerSendResponse)
        
        ''' <summary>
        ''' Takes HRequestServerSendParseRequest rather than HRequestServerSendRequest. The two
        ''' calls cannot share a request object.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/HRequestServerSendParse", ReplyAction:="*")>  _
        Function HRequestServerSendParse(ByVal request As miteNo.ServiceReference2.HRequestServerSendParseRequest) As miteNo.ServiceReference2.HRequestServerSendParseResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/HRequestServerSendParse", ReplyAction:="*")>  _
        Function HRequestServerSendParseAsync(ByVal request As miteNo.ServiceReference2.HRequestServerSendParseRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference2.HRequestServerSendParseResponse)
        
        ''' <summary>
        ''' A cancel call like any other operation: the caller gets a response object back and must
        ''' inspect it, since the contract itself carries no success flag.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/HRequestCancel", ReplyAction:="*")>  _
        Function HRequestCancel(ByVal request As miteNo.ServiceReference2.HRequestCancelRequest) As miteNo.ServiceReference2.HRequestCancelResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/HRequestCancel", ReplyAction:="*")>  _
        Function HRequestCancelAsync(ByVal request As miteNo.ServiceReference2.HRequestCancelRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference2.HRequestCancelResponse)
        
        ''' <summary>
        ''' Distinct action and types from HRequestCancel, so the service dispatches the two
        ''' independently.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/HRequestCancelParse", ReplyAction:="*")>  _
        Function HRequestCancelParse(ByVal request As miteNo.ServiceReference2.HRequestCancelParseRequest) As miteNo.ServiceReference2.HRequestCancelParseResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/HRequestCancelParse", ReplyAction:="*")>  _
        Function HRequestCancelParseAsync(ByVal request As miteNo.ServiceReference2.HRequestCancelParseRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference2.HRequestCancelParseResponse)
        
        ''' <summary>
        ''' The first of the S-prefixed operations. None of them has a Parse companion, so each
        ''' appears only as this blocking method and its Task-returning partner.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/SRequestCancelServerReceive", ReplyAction:="*")>  _
        Function SRequestCancelServerReceive(ByVal request As miteNo.ServiceReference2.SRequestCancelServerReceiveRequest) As miteNo.ServiceReference2.SRequestCancelServerReceiveResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/SRequestCancelServerReceive", ReplyAction:="*")>  _
        Function SRequestCancelServerReceiveAsync(ByVal request As miteNo.ServiceReference2.SRequestCancelServerReceiveRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference2.SRequestCancelServerReceiveResponse)
        
        ''' <summary>
        ''' Blocking call; when several of these run from one thread, each waits for the previous
        ''' reply before the next request is sent.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/SRequestServerReceive", ReplyAction:="*")>  _
        Function SRequestServerReceive(ByVal request As miteNo.ServiceReference2.SRequestServerReceiveRequest) As miteNo.ServiceReference2.SRequestServerReceiveResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/SRequestServerReceive", ReplyAction:="*")>  _
        Function SRequestServerReceiveAsync(ByVal request As miteNo.ServiceReference2.SRequestServerReceiveRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference2.SRequestServerReceiveResponse)
        
        ''' <summary>
        ''' A separate operation from SRequestServerReceive, with its own action and request type,
        ''' not a flag on the same call.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/SRequestServerReceiveHospital", ReplyAction:="*")>  _
        Function SRequestServerReceiveHospital(ByVal request As miteNo.ServiceReference2.SRequestServerReceiveHospitalRequest) As miteNo.ServiceReference2.SRequestServerReceiveHospitalResponse
        
        ''' <summary>
        ''' The Task form allows several calls to be outstanding at once, for example by starting
        ''' the tasks and then awaiting them together.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/SRequestServerReceiveHospital", ReplyAction:="*")>  _
        Function SRequestServerReceiveHospitalAsync(ByVal request As miteNo.ServiceReference2.SRequestServerReceiveHospitalRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference2.SRequestServerReceiveHospitalResponse)
        
        ''' <summary>
        ''' Begins the HResultServer operations, each listed with its Parse companion right after
        ''' it: ServerReceive, ServerReceivePatient and ServerUpdate.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/HResultServerReceive", ReplyAction:="*")>  _
        Function HResultServerReceive(ByVal request As miteNo.ServiceReference2.HResultServerReceiveRequest) As miteNo.ServiceReference2.HResultServerReceiveResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/HResultServerReceive", ReplyAction:="*")>  _
        Function HResultServerReceiveAsync(ByVal request As miteNo.ServiceReference2.HResultServerReceiveRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference2.HResultServerReceiveResponse)
        
        ''' <summary>
        ''' Uses its own message types, so the caller cannot reuse an HResultServerReceiveRequest
        ''' for this call.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/HResultServerReceiveParse", ReplyAction:="*")>  _
        Function HResultServerReceiveParse(ByVal request As miteNo.ServiceReference2.HResultServerReceiveParseRequest) As miteNo.ServiceReference2.HResultServerReceiveParseResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/HResultServerReceiveParse", ReplyAction:="*")>  _
        Function HResultServerReceiveParseAsync(ByVal request As miteNo.ServiceReference2.HResultServerReceiveParseRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference2.HResultServerReceiveParseResponse)
        
        ''' <summary>
        ''' A separate remote operation from HResultServerReceive. The Patient suffix selects a
        ''' different action and different message types.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/HResultServerReceivePatient", ReplyAction:="*")>  _
        Function HResultServerReceivePatient(ByVal request As miteNo.ServiceReference2.HResultServerReceivePatientRequest) As miteNo.ServiceReference2.HResultServerReceivePatientResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/HResultServerReceivePatient", ReplyAction:="*")>  _
        Function HResultServerReceivePatientAsync(ByVal request As miteNo.ServiceReference2.HResultServerReceivePatientRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference2.HResultServerReceivePatientResponse)
        
        ''' <summary>
        ''' Action and method name match here as in every operation of this contract, and that match
        ''' is what the service depends on.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/HResultServerReceivePatientParse", ReplyAction:="*")>  _
        Function HResultServerReceivePatientParse(ByVal request As miteNo.ServiceReference2.HResultServerReceivePatientParseRequest) As miteNo.ServiceReference2.HResultServerReceivePatientParseResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/HResultServerReceivePatientParse", ReplyAction:="*")>  _
        Function HResultServerReceivePatientParseAsync(ByVal request As miteNo.ServiceReference2.HResultServerReceivePatientParseRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference2.HResultServerReceivePatientParseResponse)
        
        ''' <summary>
        ''' Request-reply like the receive operations above. The reply only arrives after the
        ''' service has finished handling the request, so the blocking form holds the caller until
        ''' then.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/HResultServerUpdate", ReplyAction:="*")>  _
        Function HResultServerUpdate(ByVal request As miteNo.ServiceReference2.HResultServerUpdateRequest) As miteNo.ServiceReference2.HResultServerUpdateResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/HResultServerUpdate", ReplyAction:="*")>  _
        Function HResultServerUpdateAsync(ByVal request As miteNo.ServiceReference2.HResultServerUpdateRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference2.HResultServerUpdateResponse)
        
        ''' <summary>
        ''' The Parse companion of HResultServerUpdate, with independent request and response
        ''' classes.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/HResultServerUpdateParse", ReplyAction:="*")>  _
        Function HResultServerUpdateParse(ByVal request As miteNo.ServiceReference2.HResultServerUpdateParseRequest) As miteNo.ServiceReference2.HResultServerUpdateParseResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/HResultServerUpdateParse", ReplyAction:="*")>  _
        Function HResultServerUpdateParseAsync(ByVal request As miteNo.ServiceReference2.HResultServerUpdateParseRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference2.HResultServerUpdateParseResponse)
        
        ''' <summary>
        ''' The only SResult operation in the contract, and it has no Parse companion.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/SResultServerSend", ReplyAction:="*")>  _
        Function SResultServerSend(ByVal request As miteNo.ServiceReference2.SResultServerSendRequest) As miteNo.ServiceReference2.SResultServerSendResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/SResultServerSend", ReplyAction:="*")>  _
        Function SResultServerSendAsync(ByVal request As miteNo.ServiceReference2.SResultServerSendRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference2.SResultServerSendResponse)
        
        ''' <summary>
        ''' Starts the LabLibMap group. The H-prefixed map operations (Send, Receive) each carry a
        ''' Parse companion; the S-prefixed ones (Receive, Send, Create) do not.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/HLabLibMapServerSend", ReplyAction:="*")>  _
        Function HLabLibMapServerSend(ByVal request As miteNo.ServiceReference2.HLabLibMapServerSendRequest) As miteNo.ServiceReference2.HLabLibMapServerSendResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/HLabLibMapServerSend", ReplyAction:="*")>  _
        Function HLabLibMapServerSendAsync(ByVal request As miteNo.ServiceReference2.HLabLibMapServerSendRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference2.HLabLibMapServerSendResponse)
        
        ''' <summary>
        ''' Uses its own action, so changes to HLabLibMapServerSend's request type do not affect
        ''' callers of this one.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/HLabLibMapServerSendParse", ReplyAction:="*")>  _
        Function HLabLibMapServerSendParse(ByVal request As miteNo.ServiceReference2.HLabLibMapServerSendParseRequest) As miteNo.ServiceReference2.HLabLibMapServerSendParseResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/HLabLibMapServerSendParse", ReplyAction:="*")>  _
        Function HLabLibMapServerSendParseAsync(ByVal request As miteNo.ServiceReference2.HLabLibMapServerSendParseRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference2.HLabLibMapServerSendParseResponse)
        
        ''' <summary>
        ''' An S-prefixed map operation, declared as one blocking method and one Task method with no
        ''' Parse variant.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/SLabLibMapServerReceive", ReplyAction:="*")>  _
        Function SLabLibMapServerReceive(ByVal request As miteNo.ServiceReference2.SLabLibMapServerReceiveRequest) As miteNo.ServiceReference2.SLabLibMapServerReceiveResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/SLabLibMapServerReceive", ReplyAction:="*")>  _
        Function SLabLibMapServerReceiveAsync(ByVal request As miteNo.ServiceReference2.SLabLibMapServerReceiveRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference2.SLabLibMapServerReceiveResponse)
        
        ''' <summary>
        ''' Shares the ServerSend suffix with HLabLibMapServerSend but has a different action, so
        ''' the service treats them as unrelated operations.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/SLabLibMapServerSend", ReplyAction:="*")>  _
        Function SLabLibMapServerSend(ByVal request As miteNo.ServiceReference2.SLabLibMapServerSendRequest) As miteNo.ServiceReference2.SLabLibMapServerSendResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/SLabLibMapServerSend", ReplyAction:="*")>  _
        Function SLabLibMapServerSendAsync(ByVal request As miteNo.ServiceReference2.SLabLibMapServerSendRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference2.SLabLibMapServerSendResponse)
        
        ''' <summary>
        ''' The only Create operation in the contract apart from TestSLabLibMapServerCreate below,
        ''' which has its own action.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/SLabLibMapServerCreate", ReplyAction:="*")>  _
        Function SLabLibMapServerCreate(ByVal request As miteNo.ServiceReference2.SLabLibMapServerCreateRequest) As miteNo.ServiceReference2.SLabLibMapServerCreateResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/SLabLibMapServerCreate", ReplyAction:="*")>  _
        Function SLabLibMapServerCreateAsync(ByVal request As miteNo.ServiceReference2.SLabLibMapServerCreateRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference2.SLabLibMapServerCreateResponse)
        
        ''' <summary>
        ''' The last H-prefixed operation. Its Parse companion follows immediately below.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/HLabLibMapServerReceive", ReplyAction:="*")>  _
        Function HLabLibMapServerReceive(ByVal request As miteNo.ServiceReference2.HLabLibMapServerReceiveRequest) As miteNo.ServiceReference2.HLabLibMapServerReceiveResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/HLabLibMapServerReceive", ReplyAction:="*")>  _
        Function HLabLibMapServerReceiveAsync(ByVal request As miteNo.ServiceReference2.HLabLibMapServerReceiveRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference2.HLabLibMapServerReceiveResponse)
        
        ''' <summary>
        ''' Like every Parse companion here, it is declared as an operation in its own right and is
        ''' not invoked implicitly by HLabLibMapServerReceive.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/HLabLibMapServerReceiveParse", ReplyAction:="*")>  _
        Function HLabLibMapServerReceiveParse(ByVal request As miteNo.ServiceReference2.HLabLibMapServerReceiveParseRequest) As miteNo.ServiceReference2.HLabLibMapServerReceiveParseResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/HLabLibMapServerReceiveParse", ReplyAction:="*")>  _
        Function HLabLibMapServerReceiveParseAsync(ByVal request As miteNo.ServiceReference2.HLabLibMapServerReceiveParseRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference2.HLabLibMapServerReceiveParseResponse)
        
        ''' <summary>
        ''' Takes no request object. The call sends a message with no parameters and reads a single
        ''' Integer from the reply, without a response wrapper class, so the service must answer
        ''' with a bare integer for deserialisation to succeed.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/TestHRequest", ReplyAction:="*")>  _
        Function TestHRequest() As Integer
        
        ''' <summary>
        ''' The Task completes with the same Integer that TestHRequest would return.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/TestHRequest", ReplyAction:="*")>  _
        Function TestHRequestAsync() As System.Threading.Tasks.Task(Of Integer)
        
        ''' <summary>
        ''' Shaped like TestHRequest: no parameters and an Integer result, under its own action.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/TestSResult", ReplyAction:="*")>  _
        Function TestSResult() As Integer
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/TestSResult", ReplyAction:="*")>  _
        Function TestSResultAsync() As System.Threading.Tasks.Task(Of Integer)
        
        ''' <summary>
        ''' Unlike the two Test calls above, this one uses request and response wrapper classes like
        ''' the main operations.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/TestHMapSend", ReplyAction:="*")>  _
        Function TestHMapSend(ByVal request As miteNo.ServiceReference2.TestHMapSendRequest) As miteNo.ServiceReference2.TestHMapSendResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/TestHMapSend", ReplyAction:="*")>  _
        Function TestHMapSendAsync(ByVal request As miteNo.ServiceReference2.TestHMapSendRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference2.TestHMapSendResponse)
        
        ''' <summary>
        ''' Named after SLabLibMapServerCreate but sent under its own action with its own message
        ''' types, so on the wire it does not invoke SLabLibMapServerCreate.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/TestSLabLibMapServerCreate", ReplyAction:="*")>  _
        Function TestSLabLibMapServerCreate(ByVal request As miteNo.ServiceReference2.TestSLabLibMapServerCreateRequest) As miteNo.ServiceReference2.TestSLabLibMapServerCreateResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/TestSLabLibMapServerCreate", ReplyAction:="*")>  _
        Function TestSLabLibMapServerCreateAsync(ByVal request As miteNo.ServiceReference2.TestSLabLibMapServerCreateRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference2.TestSLabLibMapServerCreateResponse)
        
        ''' <summary>
        ''' Likewise distinct from HResultServerReceiveParse: separate action, separate request and
        ''' response classes.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/TestHResultServerReceiveParse", ReplyAction:="*")>  _
        Function TestHResultServerReceiveParse(ByVal request As miteNo.ServiceReference2.TestHResultServerReceiveParseRequest) As miteNo.ServiceReference2.TestHResultServerReceiveParseResponse
        
        ''' <summary>
        ''' The last Task-returning partner in the contract. It shares its Action with the blocking
        ''' method above, as every Async method here does.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/TestHResultServerReceiveParse", ReplyAction:="*")>  _
        Function TestHResultServerReceiveParseAsync(ByVal request As miteNo.ServiceReference2.TestHResultServerReceiveParseRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference2.TestHResultServerReceiveParseResponse)
        
    End Interface
    
End Namespace
