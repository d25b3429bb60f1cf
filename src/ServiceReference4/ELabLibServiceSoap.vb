' Declares the client-side WCF service contract for a SOAP service, listing each remote operation
' the program can call through it. Every operation is declared twice: once as a blocking call and
' once returning a Task. Both forms of a pair carry the same Action, so WCF sends the same SOAP
' message either way. Except for the parameterless TestHRequest and TestSResult, each call takes
' one request object and returns one response object from miteNo.ServiceReference4. No call order
' is imposed here; any sequencing between operations lives in the callers.
Imports System.ServiceModel


Namespace ServiceReference4
    
    ''' <summary>
    ''' WCF matches ConfigurationName against the contract attribute of a client endpoint in the
    ''' application configuration. Renaming it without updating that configuration leaves no
    ''' matching endpoint, and building a client or channel for this contract then throws. The
    ''' GeneratedCodeAttribute only tags the type for tooling and has no effect at run time.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute(ConfigurationName:="ServiceReference4.ELabLibServiceSoap")>  _
    Public Interface ELabLibServiceSoap
        
        ''' <summary>
        ''' Action is the SOAP action WCF stamps on the outgoing request, and the service dispatches
        ''' on it, so it must match the server's value character for character. ReplyAction set to
        ''' the wildcard makes the client accept the reply whatever action it carries. This blocking
        ''' form holds the calling thread until the reply arrives or the binding's send timeout
        ''' expires.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetELabLibMaster", ReplyAction:="*")>  _
        Function GetELabLibMaster(ByVal request As miteNo.ServiceReference4.GetELabLibMasterRequest) As miteNo.ServiceReference4.GetELabLibMasterResponse
        
        ''' <summary>
        ''' WCF pairs this Task-returning method with GetELabLibMaster by the Async suffix and
        ''' requires both to declare the same Action. If one Action is changed without the other,
        ''' loading the contract fails. Faults and timeouts surface when the task is awaited, not
        ''' when the method is called.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetELabLibMaster", ReplyAction:="*")>  _
        Function GetELabLibMasterAsync(ByVal request As miteNo.ServiceReference4.GetELabLibMasterRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference4.GetELabLibMasterResponse)
        
        ''' <summary>
        ''' The argument is one request object rather than separate parameters. Sending an extra
        ''' value therefore means changing GetELabSMSDataParseRequest, not this signature. What
        ''' comes back is read only from the members of the response object.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetELabSMSDataParse", ReplyAction:="*")>  _
        Function GetELabSMSDataParse(ByVal request As miteNo.ServiceReference4.GetELabSMSDataParseRequest) As miteNo.ServiceReference4.GetELabSMSDataParseResponse
        
        ''' <summary>
        ''' Awaiting this task leaves the calling thread free while the round trip runs. Calling the
        ''' blocking GetELabSMSDataParse from a thread that must stay responsive would stall that
        ''' thread for the whole exchange.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetELabSMSDataParse", ReplyAction:="*")>  _
        Function GetELabSMSDataParseAsync(ByVal request As miteNo.ServiceReference4.GetELabSMSDataParseRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference4.GetELabSMSDataParseResponse)
        
        ''' <summary>
        ''' GetELabLibMaster and GetELabLibMasterParse are distinct operations with their own Action
        ''' and their own request and response types. The type system therefore stops a request
        ''' built for one from being sent through the other.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetELabLibMasterParse", ReplyAction:="*")>  _
        Function GetELabLibMasterParse(ByVal request As miteNo.ServiceReference4.GetELabLibMasterParseRequest) As miteNo.ServiceReference4.GetELabLibMasterParseResponse
        
        ''' <summary>
        ''' Same Action as GetELabLibMasterParse, so both forms reach the same server-side
        ''' operation; choose between them only by whether the caller can await.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetELabLibMasterParse", ReplyAction:="*")>  _
        Function GetELabLibMasterParseAsync(ByVal request As miteNo.ServiceReference4.GetELabLibMasterParseRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference4.GetELabLibMasterParseResponse)
        
        ''' <summary>
        ''' The Master family has three suffixed operations beside the plain one: Parse, KeyParse
        ''' and PriorityKeyParse. Each is a separate SOAP action with its own message types. Which
        ''' one a caller needs is decided outside this contract.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetELabLibMasterKeyParse", ReplyAction:="*")>  _
        Function GetELabLibMasterKeyParse(ByVal request As miteNo.ServiceReference4.GetELabLibMasterKeyParseRequest) As miteNo.ServiceReference4.GetELabLibMasterKeyParseResponse
        
        ''' <summary>
        ''' Awaitable twin of GetELabLibMasterKeyParse. Exceptions raised while sending or receiving
        ''' are stored in the returned task and rethrown when it is awaited.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetELabLibMasterKeyParse", ReplyAction:="*")>  _
        Function GetELabLibMasterKeyParseAsync(ByVal request As miteNo.ServiceReference4.GetELabLibMasterKeyParseRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference4.GetELabLibMasterKeyParseResponse)
        
        ''' <summary>
        ''' PriorityKeyParse exists only in the Master family; the Sub family has no counterpart.
        ''' Code that treats the two families alike must allow for this gap.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetELabLibMasterPriorityKeyParse", ReplyAction:="*")>  _
        Function GetELabLibMasterPriorityKeyParse(ByVal request As miteNo.ServiceReference4.GetELabLibMasterPriorityKeyParseRequest) As miteNo.ServiceReference4.GetELabLibMasterPriorityKeyParseResponse
        
        ''' <summary>
        ''' Renaming this method alone would break its pairing with
        ''' GetELabLibMasterPriorityKeyParse, because WCF links the two by name plus the Async
        ''' suffix.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetELabLibMasterPriorityKeyParse", ReplyAction:="*")>  _
        Function GetELabLibMasterPriorityKeyParseAsync(ByVal request As miteNo.ServiceReference4.GetELabLibMasterPriorityKeyParseRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference4.GetELabLibMasterPriorityKeyParseResponse)
        
        ''' <summary>
        ''' The Sub family mirrors the Master family's shape with plain, Parse and KeyParse
        ''' operations. Its request and response types are separate from the Master ones, so values
        ''' cannot be reused between the families without copying fields.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetELabLibSub", ReplyAction:="*")>  _
        Function GetELabLibSub(ByVal request As miteNo.ServiceReference4.GetELabLibSubRequest) As miteNo.ServiceReference4.GetELabLibSubResponse
        
        ''' <summary>
        ''' Task form of GetELabLibSub; both forms put the same message on the wire, so the service
        ''' cannot tell which one the caller used.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetELabLibSub", ReplyAction:="*")>  _
        Function GetELabLibSubAsync(ByVal request As miteNo.ServiceReference4.GetELabLibSubRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference4.GetELabLibSubResponse)
        
        ''' <summary>
        ''' The Parse variant of the Sub family. Like the rest of the contract, it relies on the
        ''' Action string, not the method name, for the service to recognise the call.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetELabLibSubParse", ReplyAction:="*")>  _
        Function GetELabLibSubParse(ByVal request As miteNo.ServiceReference4.GetELabLibSubParseRequest) As miteNo.ServiceReference4.GetELabLibSubParseResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetELabLibSubParse", ReplyAction:="*")>  _
        Function GetELabLibSubParseAsync(ByVal request As miteNo.ServiceReference4.GetELabLibSubParseRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference4.GetELabLibSubParseResponse)
        
        ''' <summary>
        ''' GetELabLibSubKeyParse pairs with its Async twin below under one Action. Contract code
        ''' keeps Action values consistent across each such pair.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetELabLibSubKeyParse", ReplyAction:="*")>  _
        Function GetELabLibSubKeyParse(ByVal request As miteNo.ServiceReference4.GetELabLibSubKeyParseRequest) As miteNo.ServiceReference4.GetELabLibSubKeyParseResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetELabLibSubKeyParse", ReplyAction:="*")>  _
        Function GetELabLibSubKeyParseAsync(ByVal request As miteNo.ServiceReference4.GetELabLibSubKeyParseRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference4.GetELabLibSubKeyParseResponse)
        
        ''' <summary>
        ''' GetELabSpcLib and GetELabSpcLibParse form a plain and Parse pair, as the Master and Sub
        ''' families do, but without any key-based variants.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetELabSpcLib", ReplyAction:="*")>  _
        Function GetELabSpcLib(ByVal request As miteNo.ServiceReference4.GetELabSpcLibRequest) As miteNo.ServiceReference4.GetELabSpcLibResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetELabSpcLib", ReplyAction:="*")>  _
        Function GetELabSpcLibAsync(ByVal request As miteNo.ServiceReference4.GetELabSpcLibRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference4.GetELabSpcLibResponse)
        
        ''' <summary>
        ''' Since ReplyAction is the wildcard, a reply from the service is accepted even if its
        ''' action header differs from the request's. Only the message body decides how
        ''' GetELabSpcLibParseResponse gets filled.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetELabSpcLibParse", ReplyAction:="*")>  _
        Function GetELabSpcLibParse(ByVal request As miteNo.ServiceReference4.GetELabSpcLibParseRequest) As miteNo.ServiceReference4.GetELabSpcLibParseResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetELabSpcLibParse", ReplyAction:="*")>  _
        Function GetELabSpcLibParseAsync(ByVal request As miteNo.ServiceReference4.GetELabSpcLibParseRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference4.GetELabSpcLibParseResponse)
        
        ''' <summary>
        ''' GetFtp and GetFtpParse follow the same plain and Parse pairing. The contract defines
        ''' only the message types; the content of the reply is fixed by GetFtpResponse.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetFtp", ReplyAction:="*")>  _
        Function GetFtp(ByVal request As miteNo.ServiceReference4.GetFtpRequest) As miteNo.ServiceReference4.GetFtpResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetFtp", ReplyAction:="*")>  _
        Function GetFtpAsync(ByVal request As miteNo.ServiceReference4.GetFtpRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference4.GetFtpResponse)
        
        ''' <summary>
        ''' Each Parse-suffixed operation here takes its own request type, so its inputs can differ
        ''' from those of the plain operation with the same stem.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetFtpParse", ReplyAction:="*")>  _
        Function GetFtpParse(ByVal request As miteNo.ServiceReference4.GetFtpParseRequest) As miteNo.ServiceReference4.GetFtpParseResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetFtpParse", ReplyAction:="*")>  _
        Function GetFtpParseAsync(ByVal request As miteNo.ServiceReference4.GetFtpParseRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference4.GetFtpParseResponse)
        
        ''' <summary>
        ''' GetAuth has no Parse counterpart, unlike the GetELabLib, GetFtp and GetLastONO groups
        ''' around it.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetAuth", ReplyAction:="*")>  _
        Function GetAuth(ByVal request As miteNo.ServiceReference4.GetAuthRequest) As miteNo.ServiceReference4.GetAuthResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetAuth", ReplyAction:="*")>  _
        Function GetAuthAsync(ByVal request As miteNo.ServiceReference4.GetAuthRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference4.GetAuthResponse)
        
        ''' <summary>
        ''' GetLastONO and GetLastONOParse are a plain and Parse pair. Their Action values differ
        ''' only by the suffix, so a mistyped suffix sends the request to the other operation.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetLastONO", ReplyAction:="*")>  _
        Function GetLastONO(ByVal request As miteNo.ServiceReference4.GetLastONORequest) As miteNo.ServiceReference4.GetLastONOResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetLastONO", ReplyAction:="*")>  _
        Function GetLastONOAsync(ByVal request As miteNo.ServiceReference4.GetLastONORequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference4.GetLastONOResponse)
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetLastONOParse", ReplyAction:="*")>  _
        Function GetLastONOParse(ByVal request As miteNo.ServiceReference4.GetLastONOParseRequest) As miteNo.ServiceReference4.GetLastONOParseResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetLastONOParse", ReplyAction:="*")>  _
        Function GetLastONOParseAsync(ByVal request As miteNo.ServiceReference4.GetLastONOParseRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference4.GetLastONOParseResponse)
        
        ''' <summary>
        ''' GetLastLibDate stands alone, with no Parse counterpart; only its blocking and Task forms
        ''' exist.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetLastLibDate", ReplyAction:="*")>  _
        Function GetLastLibDate(ByVal request As miteNo.ServiceReference4.GetLastLibDateRequest) As miteNo.ServiceReference4.GetLastLibDateResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetLastLibDate", ReplyAction:="*")>  _
        Function GetLastLibDateAsync(ByVal request As miteNo.ServiceReference4.GetLastLibDateRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference4.GetLastLibDateResponse)
        
        ''' <summary>
        ''' From here the operations are prefixed with H or S. Every H-prefixed operation has a
        ''' Parse counterpart, while none of the S-prefixed operations do.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/HRequestServerSend", ReplyAction:="*")>  _
        Function HRequestServerSend(ByVal request As miteNo.ServiceReference4.HRequestServerSendRequest) As miteNo.ServiceReference4.HRequestServerSendResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/HRequestServerSend", ReplyAction:="*")>  _
        Function HRequestServerSendAsync(ByVal request As miteNo.ServiceReference4.HRequestServerSendRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference4.HRequestServerSendResponse)
        
        ''' <summary>
        ''' The Parse counterpart of HRequestServerSend. It keeps the H-prefix rule that each H
        ''' operation comes with a Parse form under its own Action.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/HRequestServerSendParse", ReplyAction:="*")>  _
        Function HRequestServerSendParse(ByVal request As miteNo.ServiceReference4.HRequestServerSendParseRequest) As miteNo.ServiceReference4.HRequestServerSendParseResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/HRequestServerSendParse", ReplyAction:="*")>  _
        Function HRequestServerSendParseAsync(ByVal request As miteNo.ServiceReference4.HRequestServerSendParseRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference4.HRequestServerSendParseResponse)
        
        ''' <summary>
        ''' HRequestCancel and HRequestCancelParse form another H pair. Each has its own request
        ''' type, so a cancel call carries only what those types define.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/HRequestCancel", ReplyAction:="*")>  _
        Function HRequestCancel(ByVal request As miteNo.ServiceReference4.HRequestCancelRequest) As miteNo.ServiceReference4.HRequestCancelResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/HRequestCancel", ReplyAction:="*")>  _
        Function HRequestCancelAsync(ByVal request As miteNo.ServiceReference4.HRequestCancelRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference4.HRequestCancelResponse)
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/HRequestCancelParse", ReplyAction:="*")>  _
        Function HRequestCancelParse(ByVal request As miteNo.ServiceReference4.HRequestCancelParseRequest) As miteNo.ServiceReference4.HRequestCancelParseResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/HRequestCancelParse", ReplyAction:="*")>  _
        Function HRequestCancelParseAsync(ByVal request As miteNo.ServiceReference4.HRequestCancelParseRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference4.HRequestCancelParseResponse)
        
        ''' <summary>
        ''' SRequestCancelServerReceive is the first of the S-prefixed operations. Like the others
        ''' with that prefix, it is declared without a Parse variant.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/SRequestCancelServerReceive", ReplyAction:="*")>  _
        Function SRequestCancelServerReceive(ByVal request As miteNo.ServiceReference4.SRequestCancelServerReceiveRequest) As miteNo.ServiceReference4.SRequestCancelServerReceiveResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/SRequestCancelServerReceive", ReplyAction:="*")>  _
        Function SRequestCancelServerReceiveAsync(ByVal request As miteNo.ServiceReference4.SRequestCancelServerReceiveRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference4.SRequestCancelServerReceiveResponse)
        
        ''' <summary>
        ''' SRequestServerReceive and SRequestServerReceiveHospital are separate actions whose names
        ''' share a stem. A request built for one cannot be passed to the other.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/SRequestServerReceive", ReplyAction:="*")>  _
        Function SRequestServerReceive(ByVal request As miteNo.ServiceReference4.SRequestServerReceiveRequest) As miteNo.ServiceReference4.SRequestServerReceiveResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/SRequestServerReceive", ReplyAction:="*")>  _
        Function SRequestServerReceiveAsync(ByVal request As miteNo.ServiceReference4.SRequestServerReceiveRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference4.SRequestServerReceiveResponse)
        
        ''' <summary>
        ''' The Hospital variant gets its own Action and message types even though its name extends
        ''' SRequestServerReceive; WCF treats the two as unrelated operations.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/SRequestServerReceiveHospital", ReplyAction:="*")>  _
        Function SRequestServerReceiveHospital(ByVal request As miteNo.ServiceReference4.SRequestServerReceiveHospitalRequest) As miteNo.ServiceReference4.SRequestServerReceiveHospitalResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/SRequestServerReceiveHospital", ReplyAction:="*")>  _
        Function SRequestServerReceiveHospitalAsync(ByVal request As miteNo.ServiceReference4.SRequestServerReceiveHospitalRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference4.SRequestServerReceiveHospitalResponse)
        
        ''' <summary>
        ''' HResultServerReceive opens the HResult group: Receive, ReceivePatient and Update. Each
        ''' member is paired with its own Parse operation.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/HResultServerReceive", ReplyAction:="*")>  _
        Function HResultServerReceive(ByVal request As miteNo.ServiceReference4.HResultServerReceiveRequest) As miteNo.ServiceReference4.HResultServerReceiveResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/HResultServerReceive", ReplyAction:="*")>  _
        Function HResultServerReceiveAsync(ByVal request As miteNo.ServiceReference4.HResultServerReceiveRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference4.HResultServerReceiveResponse)
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/HResultServerReceiveParse", ReplyAction:="*")>  _
        Function HResultServerReceiveParse(ByVal request As miteNo.ServiceReference4.HResultServerReceiveParseRequest) As miteNo.ServiceReference4.HResultServerReceiveParseResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/HResultServerReceiveParse", ReplyAction:="*")>  _
        Function HResultServerReceiveParseAsync(ByVal request As miteNo.ServiceReference4.HResultServerReceiveParseRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference4.HResultServerReceiveParseResponse)
        
        ''' <summary>
        ''' HResultServerReceivePatient is a distinct action from HResultServerReceive. It is not an
        ''' overload; each has its own message types and pairs with its own Parse form.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/HResultServerReceivePatient", ReplyAction:="*")>  _
        Function HResultServerReceivePatient(ByVal request As miteNo.ServiceReference4.HResultServerReceivePatientRequest) As miteNo.ServiceReference4.HResultServerReceivePatientResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/HResultServerReceivePatient", ReplyAction:="*")>  _
        Function HResultServerReceivePatientAsync(ByVal request As miteNo.ServiceReference4.HResultServerReceivePatientRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference4.HResultServerReceivePatientResponse)
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/HResultServerReceivePatientParse", ReplyAction:="*")>  _
        Function HResultServerReceivePatientParse(ByVal request As miteNo.ServiceReference4.HResultServerReceivePatientParseRequest) As miteNo.ServiceReference4.HResultServerReceivePatientParseResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/HResultServerReceivePatientParse", ReplyAction:="*")>  _
        Function HResultServerReceivePatientParseAsync(ByVal request As miteNo.ServiceReference4.HResultServerReceivePatientParseRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference4.HResultServerReceivePatientParseResponse)
        
        ''' <summary>
        ''' HResultServerUpdate and HResultServerUpdateParse complete the HResult group. As
        ''' elsewhere, the blocking and Task forms of each share a single Action.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/HResultServerUpdate", ReplyAction:="*")>  _
        Function HResultServerUpdate(ByVal request As miteNo.ServiceReference4.HResultServerUpdateRequest) As miteNo.ServiceReference4.HResultServerUpdateResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/HResultServerUpdate", ReplyAction:="*")>  _
        Function HResultServerUpdateAsync(ByVal request As miteNo.ServiceReference4.HResultServerUpdateRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference4.HResultServerUpdateResponse)
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/HResultServerUpdateParse", ReplyAction:="*")>  _
        Function HResultServerUpdateParse(ByVal request As miteNo.ServiceReference4.HResultServerUpdateParseRequest) As miteNo.ServiceReference4.HResultServerUpdateParseResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/HResultServerUpdateParse", ReplyAction:="*")>  _
        Function HResultServerUpdateParseAsync(ByVal request As miteNo.ServiceReference4.HResultServerUpdateParseRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference4.HResultServerUpdateParseResponse)
        
        ''' <summary>
        ''' SResultServerSend is the only SResult operation and, following the S-prefix pattern, has
        ''' no Parse counterpart.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/SResultServerSend", ReplyAction:="*")>  _
        Function SResultServerSend(ByVal request As miteNo.ServiceReference4.SResultServerSendRequest) As miteNo.ServiceReference4.SResultServerSendResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/SResultServerSend", ReplyAction:="*")>  _
        Function SResultServerSendAsync(ByVal request As miteNo.ServiceReference4.SResultServerSendRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference4.SResultServerSendResponse)
        
        ''' <summary>
        ''' The LabLibMap operations come in both prefixes: H-prefixed Send and Receive, each with a
        ''' Parse form, and S-prefixed Receive, Send and Create, which have none.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/HLabLibMapServerSend", ReplyAction:="*")>  _
        Function HLabLibMapServerSend(ByVal request As miteNo.ServiceReference4.HLabLibMapServerSendRequest) As miteNo.ServiceReference4.HLabLibMapServerSendResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/HLabLibMapServerSend", ReplyAction:="*")>  _
        Function HLabLibMapServerSendAsync(ByVal request As miteNo.ServiceReference4.HLabLibMapServerSendRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference4.HLabLibMapServerSendResponse)
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/HLabLibMapServerSendParse", ReplyAction:="*")>  _
        Function HLabLibMapServerSendParse(ByVal request As miteNo.ServiceReference4.HLabLibMapServerSendParseRequest) As miteNo.ServiceReference4.HLabLibMapServerSendParseResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/HLabLibMapServerSendParse", ReplyAction:="*")>  _
        Function HLabLibMapServerSendParseAsync(ByVal request As miteNo.ServiceReference4.HLabLibMapServerSendParseRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference4.HLabLibMapServerSendParseResponse)
        
        ''' <summary>
        ''' SLabLibMapServerReceive, SLabLibMapServerSend and SLabLibMapServerCreate are three
        ''' separate actions. Nothing in the contract orders them, so any required sequence must be
        ''' enforced by the calling code.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/SLabLibMapServerReceive", ReplyAction:="*")>  _
        Function SLabLibMapServerReceive(ByVal request As miteNo.ServiceReference4.SLabLibMapServerReceiveRequest) As miteNo.ServiceReference4.SLabLibMapServerReceiveResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/SLabLibMapServerReceive", ReplyAction:="*")>  _
        Function SLabLibMapServerReceiveAsync(ByVal request As miteNo.ServiceReference4.SLabLibMapServerReceiveRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference4.SLabLibMapServerReceiveResponse)
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/SLabLibMapServerSend", ReplyAction:="*")>  _
        Function SLabLibMapServerSend(ByVal request As miteNo.ServiceReference4.SLabLibMapServerSendRequest) As miteNo.ServiceReference4.SLabLibMapServerSendResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/SLabLibMapServerSend", ReplyAction:="*")>  _
        Function SLabLibMapServerSendAsync(ByVal request As miteNo.ServiceReference4.SLabLibMapServerSendRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference4.SLabLibMapServerSendResponse)
        
        ''' <summary>
        ''' SLabLibMapServerCreate has a Test-prefixed counterpart further down. The two have
        ''' different Action values, so calling one never invokes the other.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/SLabLibMapServerCreate", ReplyAction:="*")>  _
        Function SLabLibMapServerCreate(ByVal request As miteNo.ServiceReference4.SLabLibMapServerCreateRequest) As miteNo.ServiceReference4.SLabLibMapServerCreateResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/SLabLibMapServerCreate", ReplyAction:="*")>  _
        Function SLabLibMapServerCreateAsync(ByVal request As miteNo.ServiceReference4.SLabLibMapServerCreateRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference4.SLabLibMapServerCreateResponse)
        
        ''' <summary>
        ''' HLabLibMapServerReceive and its Parse form are the last H pair. They mirror
        ''' HLabLibMapServerSend in structure but use separate message types.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/HLabLibMapServerReceive", ReplyAction:="*")>  _
        Function HLabLibMapServerReceive(ByVal request As miteNo.ServiceReference4.HLabLibMapServerReceiveRequest) As miteNo.ServiceReference4.HLabLibMapServerReceiveResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/HLabLibMapServerReceive", ReplyAction:="*")>  _
        Function HLabLibMapServerReceiveAsync(ByVal request As miteNo.ServiceReference4.HLabLibMapServerReceiveRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference4.HLabLibMapServerReceiveResponse)
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/HLabLibMapServerReceiveParse", ReplyAction:="*")>  _
        Function HLabLibMapServerReceiveParse(ByVal request As miteNo.ServiceReference4.HLabLibMapServerReceiveParseRequest) As miteNo.ServiceReference4.HLabLibMapServerReceiveParseResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/HLabLibMapServerReceiveParse", ReplyAction:="*")>  _
        Function HLabLibMapServerReceiveParseAsync(ByVal request As miteNo.ServiceReference4.HLabLibMapServerReceiveParseRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference4.HLabLibMapServerReceiveParseResponse)
        
        ''' <summary>
        ''' Unlike every other operation, TestHRequest takes no argument and returns a bare Integer
        ''' rather than a response object. WCF sends an empty request body and maps the reply's
        ''' return value straight onto that Integer.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/TestHRequest", ReplyAction:="*")>  _
        Function TestHRequest() As Integer
        
        ''' <summary>
        ''' The Task form still yields an Integer, so awaiting it gives the same value the blocking
        ''' TestHRequest would return.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/TestHRequest", ReplyAction:="*")>  _
        Function TestHRequestAsync() As System.Threading.Tasks.Task(Of Integer)
        
        ''' <summary>
        ''' TestSResult has the same parameterless, Integer-returning shape as TestHRequest, but
        ''' uses its own Action.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/TestSResult", ReplyAction:="*")>  _
        Function TestSResult() As Integer
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/TestSResult", ReplyAction:="*")>  _
        Function TestSResultAsync() As System.Threading.Tasks.Task(Of Integer)
        
        ''' <summary>
        ''' Although prefixed Test, TestHMapSend uses request and response objects like the main
        ''' operations. Only TestHRequest and TestSResult return a plain Integer.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/TestHMapSend", ReplyAction:="*")>  _
        Function TestHMapSend(ByVal request As miteNo.ServiceReference4.TestHMapSendRequest) As miteNo.ServiceReference4.TestHMapSendResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/TestHMapSend", ReplyAction:="*")>  _
        Function TestHMapSendAsync(ByVal request As miteNo.ServiceReference4.TestHMapSendRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference4.TestHMapSendResponse)
        
        ''' <summary>
        ''' TestSLabLibMapServerCreate mirrors SLabLibMapServerCreate by name but has its own Action
        ''' and message types, so the service dispatches the two separately.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/TestSLabLibMapServerCreate", ReplyAction:="*")>  _
        Function TestSLabLibMapServerCreate(ByVal request As miteNo.ServiceReference4.TestSLabLibMapServerCreateRequest) As miteNo.ServiceReference4.TestSLabLibMapServerCreateResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/TestSLabLibMapServerCreate", ReplyAction:="*")>  _
        Function TestSLabLibMapServerCreateAsync(ByVal request As miteNo.ServiceReference4.TestSLabLibMapServerCreateRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference4.TestSLabLibMapServerCreateResponse)
        
        ''' <summary>
        ''' TestHResultServerReceiveParse is the Test-prefixed counterpart of
        ''' HResultServerReceiveParse. It is a separate action whose request type is distinct from
        ''' the main one.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/TestHResultServerReceiveParse", ReplyAction:="*")>  _
        Function TestHResultServerReceiveParse(ByVal request As miteNo.ServiceReference4.TestHResultServerReceiveParseRequest) As miteNo.ServiceReference4.TestHResultServerReceiveParseResponse
        
        ''' <summary>
        ''' The last Async twin. Any new operation added to this contract needs the same pair: a
        ''' blocking method plus a Task-returning one with the Async suffix and an identical Action.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/TestHResultServerReceiveParse", ReplyAction:="*")>  _
        Function TestHResultServerReceiveParseAsync(ByVal request As miteNo.ServiceReference4.TestHResultServerReceiveParseRequest) As System.Threading.Tasks.Task(Of miteNo.ServiceReference4.TestHResultServerReceiveParseResponse)
        
    End Interface
End Namespace
