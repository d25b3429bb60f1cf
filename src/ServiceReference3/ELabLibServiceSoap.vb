' Declares the client-side WCF contract for a SOAP service with 42 operations, each offered as a
' blocking method and a Task-returning Async twin. The two methods of a pair carry the same Action
' string, so they send the same message and differ only in how the caller waits for the reply.
' Forty operations take one request wrapper object and return a matching response wrapper from the
' miteNo.ServiceReference3 namespace; only TestHRequest and TestSResult take nothing and return a
' bare Integer. A channel or client proxy typed to this interface is bound to an endpoint through
' the contract's ConfigurationName, and the interface itself holds no state.
Option Strict On
Option Explicit On


Namespace ServiceReference3
    
    ''' <summary>
    ''' ConfigurationName is the contract name that a client endpoint in the application
    ''' configuration must give to be bound to this interface. Renaming the interface leaves that
    ''' key unchanged, but editing the string breaks the lookup. No Namespace is set on the
    ''' contract, so WCF's default contract namespace applies, and every Action string below starts
    ''' with the same prefix.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute(ConfigurationName:="ServiceReference3.ELabLibServiceSoap")>  _
    Public Interface ELabLibServiceSoap
        
        ''' <summary>
        ''' The Action value fixes the SOAP action sent with the request, whatever the method is
        ''' named, so renaming this method does not change what the service receives. The reply uses
        ''' the wildcard ReplyAction instead of a named one, as every operation in this interface
        ''' does. No FaultContract is declared anywhere here, so a SOAP fault from the service
        ''' reaches the caller as a non-generic FaultException.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetELabLibMaster", ReplyAction:="*")>  _
        Function GetELabLibMaster(ByVal request As miteNo.ServiceReference3.GetELabLibMasterRequest) As miteNo.ServiceReference3.GetELabLibMasterResponse
        
        ''' <summary>
        ''' The Task-returning twin is paired with the method above because its name minus the Async
        ''' suffix is GetELabLibMaster and its Action is identical, so WCF treats the two as one
        ''' operation. If either name changed so that the pairing broke, the contract would hold two
        ''' operations with one Action, and WCF rejects that when it builds the contract. Awaiting
        ''' the Task yields the response wrapper or rethrows the call's failure.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetELabLibMaster", ReplyAction:="*")>  _
        Function GetELabLibMasterAsync(ByVal request As miteNo.ServiceReference3.GetELabLibMasterRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference3.GetELabLibMasterResponse)
        
        ''' <summary>
        ''' This is the only SMS-named operation, and it exists only in its Parse form; the contract
        ''' has no plain GetELabSMSDataParse counterpart without the suffix. Its request and
        ''' response types are its own, not shared with the master-library calls.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetELabSMSDataParse", ReplyAction:="*")>  _
        Function GetELabSMSDataParse(ByVal request As miteNo.ServiceReference3.GetELabSMSDataParseRequest) As miteNo.ServiceReference3.GetELabSMSDataParseResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetELabSMSDataParse", ReplyAction:="*")>  _
        Function GetELabSMSDataParseAsync(ByVal request As miteNo.ServiceReference3.GetELabSMSDataParseRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference3.GetELabSMSDataParseResponse)
        
        ''' <summary>
        ''' GetELabLibMaster, GetELabLibMasterParse, GetELabLibMasterKeyParse and
        ''' GetELabLibMasterPriorityKeyParse are four separate operations with four distinct Action
        ''' strings and request types. Choosing one over another sends a different message; it is
        ''' not an option on a shared request.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetELabLibMasterParse", ReplyAction:="*")>  _
        Function GetELabLibMasterParse(ByVal request As miteNo.ServiceReference3.GetELabLibMasterParseRequest) As miteNo.ServiceReference3.GetELabLibMasterParseResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetELabLibMasterParse", ReplyAction:="*")>  _
        Function GetELabLibMasterParseAsync(ByVal request As miteNo.ServiceReference3.GetELabLibMasterParseRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference3.GetELabLibMasterParseResponse)
        
        ''' <summary>
        ''' Like every synchronous method here, this one blocks the calling thread until the reply
        ''' arrives or the binding's timeout expires. Callers on a UI thread should prefer the Async
        ''' twin below to keep the interface responsive.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetELabLibMasterKeyParse", ReplyAction:="*")>  _
        Function GetELabLibMasterKeyParse(ByVal request As miteNo.ServiceReference3.GetELabLibMasterKeyParseRequest) As miteNo.ServiceReference3.GetELabLibMasterKeyParseResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetELabLibMasterKeyParse", ReplyAction:="*")>  _
        Function GetELabLibMasterKeyParseAsync(ByVal request As miteNo.ServiceReference3.GetELabLibMasterKeyParseRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference3.GetELabLibMasterKeyParseResponse)
        
        ''' <summary>
        ''' The priority-key form exists only with the Parse suffix; unlike the plain and key
        ''' variants, it has no non-Parse sibling in this contract.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetELabLibMasterPriorityKeyParse", ReplyAction:="*")>  _
        Function GetELabLibMasterPriorityKeyParse(ByVal request As miteNo.ServiceReference3.GetELabLibMasterPriorityKeyParseRequest) As miteNo.ServiceReference3.GetELabLibMasterPriorityKeyParseResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetELabLibMasterPriorityKeyParse", ReplyAction:="*")>  _
        Function GetELabLibMasterPriorityKeyParseAsync(ByVal request As miteNo.ServiceReference3.GetELabLibMasterPriorityKeyParseRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference3.GetELabLibMasterPriorityKeyParseResponse)
        
        ''' <summary>
        ''' The sub-library family mirrors the master family with plain, Parse and KeyParse
        ''' operations but has no priority-key variant. Each member again has its own request and
        ''' response wrappers.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetELabLibSub", ReplyAction:="*")>  _
        Function GetELabLibSub(ByVal request As miteNo.ServiceReference3.GetELabLibSubRequest) As miteNo.ServiceReference3.GetELabLibSubResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetELabLibSub", ReplyAction:="*")>  _
        Function GetELabLibSubAsync(ByVal request As miteNo.ServiceReference3.GetELabLibSubRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference3.GetELabLibSubResponse)
        
        ''' <summary>
        ''' Request wrapper objects are passed whole, so the caller builds and fills a
        ''' GetELabLibSubParseRequest before the call. The method returns only what the response
        ''' wrapper deserialises from the reply.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetELabLibSubParse", ReplyAction:="*")>  _
        Function GetELabLibSubParse(ByVal request As miteNo.ServiceReference3.GetELabLibSubParseRequest) As miteNo.ServiceReference3.GetELabLibSubParseResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetELabLibSubParse", ReplyAction:="*")>  _
        Function GetELabLibSubParseAsync(ByVal request As miteNo.ServiceReference3.GetELabLibSubParseRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference3.GetELabLibSubParseResponse)
        
        ''' <summary>
        ''' Among the sub-library calls, this key-based Parse variant is the last. Its Async twin
        ''' follows the same pairing rule: the name minus Async plus an identical Action.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetELabLibSubKeyParse", ReplyAction:="*")>  _
        Function GetELabLibSubKeyParse(ByVal request As miteNo.ServiceReference3.GetELabLibSubKeyParseRequest) As miteNo.ServiceReference3.GetELabLibSubKeyParseResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetELabLibSubKeyParse", ReplyAction:="*")>  _
        Function GetELabLibSubKeyParseAsync(ByVal request As miteNo.ServiceReference3.GetELabLibSubKeyParseRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference3.GetELabLibSubKeyParseResponse)
        
        ''' <summary>
        ''' The SpcLib pair offers only a plain and a Parse form, with no key-based variants.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetELabSpcLib", ReplyAction:="*")>  _
        Function GetELabSpcLib(ByVal request As miteNo.ServiceReference3.GetELabSpcLibRequest) As miteNo.ServiceReference3.GetELabSpcLibResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetELabSpcLib", ReplyAction:="*")>  _
        Function GetELabSpcLibAsync(ByVal request As miteNo.ServiceReference3.GetELabSpcLibRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference3.GetELabSpcLibResponse)
        
        ''' <summary>
        ''' Adding a new operation to this interface means giving it an attribute whose Action the
        ''' service actually dispatches on. A method whose Action the service does not know produces
        ''' a fault at call time, not a compile error.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetELabSpcLibParse", ReplyAction:="*")>  _
        Function GetELabSpcLibParse(ByVal request As miteNo.ServiceReference3.GetELabSpcLibParseRequest) As miteNo.ServiceReference3.GetELabSpcLibParseResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetELabSpcLibParse", ReplyAction:="*")>  _
        Function GetELabSpcLibParseAsync(ByVal request As miteNo.ServiceReference3.GetELabSpcLibParseRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference3.GetELabSpcLibParseResponse)
        
        ''' <summary>
        ''' GetFtp and GetFtpParse form the same plain/Parse pair as the library operations, each
        ''' with distinct wrapper types.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetFtp", ReplyAction:="*")>  _
        Function GetFtp(ByVal request As miteNo.ServiceReference3.GetFtpRequest) As miteNo.ServiceReference3.GetFtpResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetFtp", ReplyAction:="*")>  _
        Function GetFtpAsync(ByVal request As miteNo.ServiceReference3.GetFtpRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference3.GetFtpResponse)
        
        ''' <summary>
        ''' After a communication exception, a WCF channel built on this contract enters the Faulted
        ''' state and rejects further calls. The caller has to abort it and create a new one rather
        ''' than retry on the same instance.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetFtpParse", ReplyAction:="*")>  _
        Function GetFtpParse(ByVal request As miteNo.ServiceReference3.GetFtpParseRequest) As miteNo.ServiceReference3.GetFtpParseResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetFtpParse", ReplyAction:="*")>  _
        Function GetFtpParseAsync(ByVal request As miteNo.ServiceReference3.GetFtpParseRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference3.GetFtpParseResponse)
        
        ''' <summary>
        ''' The square brackets make GetAuth an escaped identifier; the method name is still
        ''' GetAuth, so the Async twin pairs with it as usual. No Parse form of this operation
        ''' exists.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetAuth", ReplyAction:="*")>  _
        Function [GetAuth](ByVal request As miteNo.ServiceReference3.GetAuthRequest) As miteNo.ServiceReference3.GetAuthResponse
        
        ''' <summary>
        ''' This Task-returning form pairs with [GetAuth] above, because the escaping brackets are
        ''' not part of the name that WCF compares when it strips the Async suffix.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetAuth", ReplyAction:="*")>  _
        Function GetAuthAsync(ByVal request As miteNo.ServiceReference3.GetAuthRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference3.GetAuthResponse)
        
        ''' <summary>
        ''' GetLastONO and GetLastONOParse form another plain/Parse pair whose wrappers are not
        ''' interchangeable; passing the data of one to the other requires copying fields across
        ''' types.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetLastONO", ReplyAction:="*")>  _
        Function GetLastONO(ByVal request As miteNo.ServiceReference3.GetLastONORequest) As miteNo.ServiceReference3.GetLastONOResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetLastONO", ReplyAction:="*")>  _
        Function GetLastONOAsync(ByVal request As miteNo.ServiceReference3.GetLastONORequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference3.GetLastONOResponse)
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetLastONOParse", ReplyAction:="*")>  _
        Function GetLastONOParse(ByVal request As miteNo.ServiceReference3.GetLastONOParseRequest) As miteNo.ServiceReference3.GetLastONOParseResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetLastONOParse", ReplyAction:="*")>  _
        Function GetLastONOParseAsync(ByVal request As miteNo.ServiceReference3.GetLastONOParseRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference3.GetLastONOParseResponse)
        
        ''' <summary>
        ''' GetLastLibDate stands alone, with no Parse variant, among the Get operations.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetLastLibDate", ReplyAction:="*")>  _
        Function GetLastLibDate(ByVal request As miteNo.ServiceReference3.GetLastLibDateRequest) As miteNo.ServiceReference3.GetLastLibDateResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetLastLibDate", ReplyAction:="*")>  _
        Function GetLastLibDateAsync(ByVal request As miteNo.ServiceReference3.GetLastLibDateRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference3.GetLastLibDateResponse)
        
        ''' <summary>
        ''' From here on, every operation whose name begins with H has a matching Parse operation:
        ''' HRequestServerSend, HRequestCancel, HResultServerReceive, HResultServerReceivePatient,
        ''' HResultServerUpdate, HLabLibMapServerSend and HLabLibMapServerReceive. No operation
        ''' beginning with S has one.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/HRequestServerSend", ReplyAction:="*")>  _
        Function HRequestServerSend(ByVal request As miteNo.ServiceReference3.HRequestServerSendRequest) As miteNo.ServiceReference3.HRequestServerSendResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/HRequestServerSend", ReplyAction:="*")>  _
        Function HRequestServerSendAsync(ByVal request As miteNo.ServiceReference3.HRequestServerSendRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference3.HRequestServerSendResponse)
        
        ''' <summary>
        ''' As with every Parse variant, the Action ends in Parse, so the service tells it apart
        ''' from HRequestServerSend by the action header alone, even if the two wrappers were to
        ''' carry similar fields.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/HRequestServerSendParse", ReplyAction:="*")>  _
        Function HRequestServerSendParse(ByVal request As miteNo.ServiceReference3.HRequestServerSendParseRequest) As miteNo.ServiceReference3.HRequestServerSendParseResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/HRequestServerSendParse", ReplyAction:="*")>  _
        Function HRequestServerSendParseAsync(ByVal request As miteNo.ServiceReference3.HRequestServerSendParseRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference3.HRequestServerSendParseResponse)
        
        ''' <summary>
        ''' HRequestCancel is a separate operation from HRequestServerSend, with its own Action, so
        ''' cancelling is a message of its own and not a flag on the send request.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/HRequestCancel", ReplyAction:="*")>  _
        Function HRequestCancel(ByVal request As miteNo.ServiceReference3.HRequestCancelRequest) As miteNo.ServiceReference3.HRequestCancelResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/HRequestCancel", ReplyAction:="*")>  _
        Function HRequestCancelAsync(ByVal request As miteNo.ServiceReference3.HRequestCancelRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference3.HRequestCancelResponse)
        
        ''' <summary>
        ''' This is the Parse counterpart of HRequestCancel above, following the H-prefix pattern.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/HRequestCancelParse", ReplyAction:="*")>  _
        Function HRequestCancelParse(ByVal request As miteNo.ServiceReference3.HRequestCancelParseRequest) As miteNo.ServiceReference3.HRequestCancelParseResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/HRequestCancelParse", ReplyAction:="*")>  _
        Function HRequestCancelParseAsync(ByVal request As miteNo.ServiceReference3.HRequestCancelParseRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference3.HRequestCancelParseResponse)
        
        ''' <summary>
        ''' The S-prefixed request operations (SRequestCancelServerReceive, SRequestServerReceive
        ''' and SRequestServerReceiveHospital) have plain forms only.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/SRequestCancelServerReceive", ReplyAction:="*")>  _
        Function SRequestCancelServerReceive(ByVal request As miteNo.ServiceReference3.SRequestCancelServerReceiveRequest) As miteNo.ServiceReference3.SRequestCancelServerReceiveResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/SRequestCancelServerReceive", ReplyAction:="*")>  _
        Function SRequestCancelServerReceiveAsync(ByVal request As miteNo.ServiceReference3.SRequestCancelServerReceiveRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference3.SRequestCancelServerReceiveResponse)
        
        ''' <summary>
        ''' The Hospital variant below is a distinct operation, not an overload. Both methods keep
        ''' single-parameter signatures so that WCF can map each one to its own Action.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/SRequestServerReceive", ReplyAction:="*")>  _
        Function SRequestServerReceive(ByVal request As miteNo.ServiceReference3.SRequestServerReceiveRequest) As miteNo.ServiceReference3.SRequestServerReceiveResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/SRequestServerReceive", ReplyAction:="*")>  _
        Function SRequestServerReceiveAsync(ByVal request As miteNo.ServiceReference3.SRequestServerReceiveRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference3.SRequestServerReceiveResponse)
        
        ''' <summary>
        ''' The Async twin of this operation follows the same rule as the others: the name minus
        ''' Async plus an identical Action, or WCF reports a duplicate Action.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/SRequestServerReceiveHospital", ReplyAction:="*")>  _
        Function SRequestServerReceiveHospital(ByVal request As miteNo.ServiceReference3.SRequestServerReceiveHospitalRequest) As miteNo.ServiceReference3.SRequestServerReceiveHospitalResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/SRequestServerReceiveHospital", ReplyAction:="*")>  _
        Function SRequestServerReceiveHospitalAsync(ByVal request As miteNo.ServiceReference3.SRequestServerReceiveHospitalRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference3.SRequestServerReceiveHospitalResponse)
        
        ''' <summary>
        ''' The result family mirrors the request family. HResultServerReceive,
        ''' HResultServerReceivePatient and HResultServerUpdate each come with a Parse counterpart,
        ''' giving six operations and twelve methods here.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/HResultServerReceive", ReplyAction:="*")>  _
        Function HResultServerReceive(ByVal request As miteNo.ServiceReference3.HResultServerReceiveRequest) As miteNo.ServiceReference3.HResultServerReceiveResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/HResultServerReceive", ReplyAction:="*")>  _
        Function HResultServerReceiveAsync(ByVal request As miteNo.ServiceReference3.HResultServerReceiveRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference3.HResultServerReceiveResponse)
        
        ''' <summary>
        ''' Because the Patient operation's name shares this prefix, its Async twin must keep the
        ''' full Patient name; shortening it would pair it with the wrong operation, or with none.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/HResultServerReceiveParse", ReplyAction:="*")>  _
        Function HResultServerReceiveParse(ByVal request As miteNo.ServiceReference3.HResultServerReceiveParseRequest) As miteNo.ServiceReference3.HResultServerReceiveParseResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/HResultServerReceiveParse", ReplyAction:="*")>  _
        Function HResultServerReceiveParseAsync(ByVal request As miteNo.ServiceReference3.HResultServerReceiveParseRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference3.HResultServerReceiveParseResponse)
        
        ''' <summary>
        ''' The Patient form takes a different request type from HResultServerReceive, so code that
        ''' switches between the two must build a different wrapper, not just call a different
        ''' method.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/HResultServerReceivePatient", ReplyAction:="*")>  _
        Function HResultServerReceivePatient(ByVal request As miteNo.ServiceReference3.HResultServerReceivePatientRequest) As miteNo.ServiceReference3.HResultServerReceivePatientResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/HResultServerReceivePatient", ReplyAction:="*")>  _
        Function HResultServerReceivePatientAsync(ByVal request As miteNo.ServiceReference3.HResultServerReceivePatientRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference3.HResultServerReceivePatientResponse)
        
        ''' <summary>
        ''' This is the Parse counterpart of the Patient receive, with its own Action.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/HResultServerReceivePatientParse", ReplyAction:="*")>  _
        Function HResultServerReceivePatientParse(ByVal request As miteNo.ServiceReference3.HResultServerReceivePatientParseRequest) As miteNo.ServiceReference3.HResultServerReceivePatientParseResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/HResultServerReceivePatientParse", ReplyAction:="*")>  _
        Function HResultServerReceivePatientParseAsync(ByVal request As miteNo.ServiceReference3.HResultServerReceivePatientParseRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference3.HResultServerReceivePatientParseResponse)
        
        ''' <summary>
        ''' The update operation and its Parse variant close the H-result family.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/HResultServerUpdate", ReplyAction:="*")>  _
        Function HResultServerUpdate(ByVal request As miteNo.ServiceReference3.HResultServerUpdateRequest) As miteNo.ServiceReference3.HResultServerUpdateResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/HResultServerUpdate", ReplyAction:="*")>  _
        Function HResultServerUpdateAsync(ByVal request As miteNo.ServiceReference3.HResultServerUpdateRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference3.HResultServerUpdateResponse)
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/HResultServerUpdateParse", ReplyAction:="*")>  _
        Function HResultServerUpdateParse(ByVal request As miteNo.ServiceReference3.HResultServerUpdateParseRequest) As miteNo.ServiceReference3.HResultServerUpdateParseResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/HResultServerUpdateParse", ReplyAction:="*")>  _
        Function HResultServerUpdateParseAsync(ByVal request As miteNo.ServiceReference3.HResultServerUpdateParseRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference3.HResultServerUpdateParseResponse)
        
        ''' <summary>
        ''' SResultServerSend has no Parse counterpart, consistent with the other S-prefixed
        ''' operations.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/SResultServerSend", ReplyAction:="*")>  _
        Function SResultServerSend(ByVal request As miteNo.ServiceReference3.SResultServerSendRequest) As miteNo.ServiceReference3.SResultServerSendResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/SResultServerSend", ReplyAction:="*")>  _
        Function SResultServerSendAsync(ByVal request As miteNo.ServiceReference3.SResultServerSendRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference3.SResultServerSendResponse)
        
        ''' <summary>
        ''' The LabLibMap operations split into H-prefixed send and receive, each with a Parse form,
        ''' and S-prefixed receive, send and create, which have plain forms only. That makes seven
        ''' operations in this group.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/HLabLibMapServerSend", ReplyAction:="*")>  _
        Function HLabLibMapServerSend(ByVal request As miteNo.ServiceReference3.HLabLibMapServerSendRequest) As miteNo.ServiceReference3.HLabLibMapServerSendResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/HLabLibMapServerSend", ReplyAction:="*")>  _
        Function HLabLibMapServerSendAsync(ByVal request As miteNo.ServiceReference3.HLabLibMapServerSendRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference3.HLabLibMapServerSendResponse)
        
        ''' <summary>
        ''' This is the Parse variant of HLabLibMapServerSend, separate from it by Action and by
        ''' wrapper types.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/HLabLibMapServerSendParse", ReplyAction:="*")>  _
        Function HLabLibMapServerSendParse(ByVal request As miteNo.ServiceReference3.HLabLibMapServerSendParseRequest) As miteNo.ServiceReference3.HLabLibMapServerSendParseResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/HLabLibMapServerSendParse", ReplyAction:="*")>  _
        Function HLabLibMapServerSendParseAsync(ByVal request As miteNo.ServiceReference3.HLabLibMapServerSendParseRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference3.HLabLibMapServerSendParseResponse)
        
        ''' <summary>
        ''' SLabLibMapServerReceive, SLabLibMapServerSend and SLabLibMapServerCreate are three
        ''' distinct plain operations; none of them has a Parse form.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/SLabLibMapServerReceive", ReplyAction:="*")>  _
        Function SLabLibMapServerReceive(ByVal request As miteNo.ServiceReference3.SLabLibMapServerReceiveRequest) As miteNo.ServiceReference3.SLabLibMapServerReceiveResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/SLabLibMapServerReceive", ReplyAction:="*")>  _
        Function SLabLibMapServerReceiveAsync(ByVal request As miteNo.ServiceReference3.SLabLibMapServerReceiveRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference3.SLabLibMapServerReceiveResponse)
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/SLabLibMapServerSend", ReplyAction:="*")>  _
        Function SLabLibMapServerSend(ByVal request As miteNo.ServiceReference3.SLabLibMapServerSendRequest) As miteNo.ServiceReference3.SLabLibMapServerSendResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/SLabLibMapServerSend", ReplyAction:="*")>  _
        Function SLabLibMapServerSendAsync(ByVal request As miteNo.ServiceReference3.SLabLibMapServerSendRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference3.SLabLibMapServerSendResponse)
        
        ''' <summary>
        ''' SLabLibMapServerCreate also has a Test-prefixed twin further down with its own Action,
        ''' so the two are different operations on the service.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/SLabLibMapServerCreate", ReplyAction:="*")>  _
        Function SLabLibMapServerCreate(ByVal request As miteNo.ServiceReference3.SLabLibMapServerCreateRequest) As miteNo.ServiceReference3.SLabLibMapServerCreateResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/SLabLibMapServerCreate", ReplyAction:="*")>  _
        Function SLabLibMapServerCreateAsync(ByVal request As miteNo.ServiceReference3.SLabLibMapServerCreateRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference3.SLabLibMapServerCreateResponse)
        
        ''' <summary>
        ''' The H-prefixed receive and its Parse form are the last LabLibMap operations before the
        ''' Test group.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/HLabLibMapServerReceive", ReplyAction:="*")>  _
        Function HLabLibMapServerReceive(ByVal request As miteNo.ServiceReference3.HLabLibMapServerReceiveRequest) As miteNo.ServiceReference3.HLabLibMapServerReceiveResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/HLabLibMapServerReceive", ReplyAction:="*")>  _
        Function HLabLibMapServerReceiveAsync(ByVal request As miteNo.ServiceReference3.HLabLibMapServerReceiveRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference3.HLabLibMapServerReceiveResponse)
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/HLabLibMapServerReceiveParse", ReplyAction:="*")>  _
        Function HLabLibMapServerReceiveParse(ByVal request As miteNo.ServiceReference3.HLabLibMapServerReceiveParseRequest) As miteNo.ServiceReference3.HLabLibMapServerReceiveParseResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/HLabLibMapServerReceiveParse", ReplyAction:="*")>  _
        Function HLabLibMapServerReceiveParseAsync(ByVal request As miteNo.ServiceReference3.HLabLibMapServerReceiveParseRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference3.HLabLibMapServerReceiveParseResponse)
        
        ''' <summary>
        ''' TestHRequest takes no arguments and returns an Integer directly rather than a response
        ''' wrapper, so there is no request object to fill. It is one of only two operations here
        ''' with this shape; the other is TestSResult.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/TestHRequest", ReplyAction:="*")>  _
        Function TestHRequest() As Integer
        
        ''' <summary>
        ''' For the no-argument Integer operation, awaiting the Task yields the Integer itself,
        ''' since there is no response wrapper to unpack.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/TestHRequest", ReplyAction:="*")>  _
        Function TestHRequestAsync() As System.Threading.Tasks.Task(Of Integer)
        
        ''' <summary>
        ''' TestSResult has the same shape as TestHRequest: no request object and a bare Integer
        ''' result.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/TestSResult", ReplyAction:="*")>  _
        Function TestSResult() As Integer
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/TestSResult", ReplyAction:="*")>  _
        Function TestSResultAsync() As System.Threading.Tasks.Task(Of Integer)
        
        ''' <summary>
        ''' The remaining Test operations use request and response wrappers like the main
        ''' operations. TestHMapSend has no plain HMapSend counterpart in this contract.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/TestHMapSend", ReplyAction:="*")>  _
        Function TestHMapSend(ByVal request As miteNo.ServiceReference3.TestHMapSendRequest) As miteNo.ServiceReference3.TestHMapSendResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/TestHMapSend", ReplyAction:="*")>  _
        Function TestHMapSendAsync(ByVal request As miteNo.ServiceReference3.TestHMapSendRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference3.TestHMapSendResponse)
        
        ''' <summary>
        ''' The Test-prefixed Action differs from that of SLabLibMapServerCreate, so calling this
        ''' method never reaches the non-test operation, even though the names overlap.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/TestSLabLibMapServerCreate", ReplyAction:="*")>  _
        Function TestSLabLibMapServerCreate(ByVal request As miteNo.ServiceReference3.TestSLabLibMapServerCreateRequest) As miteNo.ServiceReference3.TestSLabLibMapServerCreateResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/TestSLabLibMapServerCreate", ReplyAction:="*")>  _
        Function TestSLabLibMapServerCreateAsync(ByVal request As miteNo.ServiceReference3.TestSLabLibMapServerCreateRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference3.TestSLabLibMapServerCreateResponse)
        
        ''' <summary>
        ''' TestHResultServerReceiveParse mirrors HResultServerReceiveParse under its own Action and
        ''' its own wrapper types; it is the last of the 42 operations.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/TestHResultServerReceiveParse", ReplyAction:="*")>  _
        Function TestHResultServerReceiveParse(ByVal request As miteNo.ServiceReference3.TestHResultServerReceiveParseRequest) As miteNo.ServiceReference3.TestHResultServerReceiveParseResponse
        
        ''' <summary>
        ''' This Async twin completes the 84 methods of the contract, each one half of a
        ''' synchronous/Task pair with a shared Action.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/TestHResultServerReceiveParse", ReplyAction:="*")>  _
        Function TestHResultServerReceiveParseAsync(ByVal request As miteNo.ServiceReference3.TestHResultServerReceiveParseRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference3.TestHResultServerReceiveParseResponse)
        
    End Interface
    
End Namespace
