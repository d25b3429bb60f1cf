Namespace ServiceReference1
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute(ConfigurationName:="ServiceReference1.ELabLibServiceSoap")>  _
    Public Interface ELabLibServiceSoap
        
        ''' <summary>
        ''' The Action string travels as the SOAP action of the request, and the service dispatches
        ''' on it. It must match the service's value exactly, including case and the operation name
        ''' after the slash. ReplyAction "*" leaves the action of the reply unconstrained. The
        ''' synchronous form blocks the calling thread until the reply arrives or the binding's send
        ''' timeout expires. No fault contract is declared, so a SOAP fault from the service
        ''' surfaces as a non-generic FaultException. Transport failures surface as
        ''' CommunicationException or TimeoutException.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetELabLibMaster", ReplyAction:="*")>  _
        Function GetELabLibMaster(ByVal request As GetELabLibMasterRequest) As GetELabLibMasterResponse
        
        ''' <summary>
        ''' WCF pairs this Task-returning method with GetELabLibMaster because the two names differ
        ''' only by the Async suffix. The pair then describes one operation on the wire, not two.
        ''' Both members of a pair must keep the same Action and ReplyAction. If one is edited
        ''' alone, building the contract description throws InvalidOperationException. The same rule
        ''' binds every synchronous and Async pair in this interface.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetELabLibMaster", ReplyAction:="*")>  _
        Function GetELabLibMasterAsync(ByVal request As GetELabLibMasterRequest) As System.Threading.Tasks.Task(Of GetELabLibMasterResponse)
        
        ''' <summary>
        ''' Each operation in one contract needs its own Action. A second operation reusing an
        ''' existing string, for example a new Parse variant copied from its plain form without
        ''' changing the name, is rejected when the contract is loaded.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetELabSMSDataParse", ReplyAction:="*")>  _
        Function GetELabSMSDataParse(ByVal request As GetELabSMSDataParseRequest) As GetELabSMSDataParseResponse
        
        ''' <summary>
        ''' The signature takes no CancellationToken, so nothing can cancel a call in flight. Only
        ''' the binding's send timeout bounds the wait, and discarding the Task does not withdraw a
        ''' request that has already been sent.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetELabSMSDataParse", ReplyAction:="*")>  _
        Function GetELabSMSDataParseAsync(ByVal request As GetELabSMSDataParseRequest) As System.Threading.Tasks.Task(Of GetELabSMSDataParseResponse)
        
        ''' <summary>
        ''' GetELabLibMaster and GetELabLibMasterParse are separate operations with their own
        ''' Actions and their own request and response types. Switching a caller from one to the
        ''' other means changing both the method and the types it handles.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetELabLibMasterParse", ReplyAction:="*")>  _
        Function GetELabLibMasterParse(ByVal request As GetELabLibMasterParseRequest) As GetELabLibMasterParseResponse
        
        ''' <summary>
        ''' The Task completes with the same GetELabLibMasterParseResponse type that the synchronous
        ''' call returns. Moving a caller between the two forms leaves the code that reads the reply
        ''' unchanged.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetELabLibMasterParse", ReplyAction:="*")>  _
        Function GetELabLibMasterParseAsync(ByVal request As GetELabLibMasterParseRequest) As System.Threading.Tasks.Task(Of GetELabLibMasterParseResponse)
        
        ''' <summary>
        ''' The service matches the whole Action string, so the Key segment alone routes this call
        ''' away from GetELabLibMasterParse. The request type also differs, so passing one
        ''' operation's request to the other does not compile.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetELabLibMasterKeyParse", ReplyAction:="*")>  _
        Function GetELabLibMasterKeyParse(ByVal request As GetELabLibMasterKeyParseRequest) As GetELabLibMasterKeyParseResponse
        
        ''' <summary>
        ''' WCF finds the synchronous partner by removing the Async suffix from the method name. If
        ''' GetELabLibMasterKeyParse is renamed and this method is not, they become two operations
        ''' sharing one Action, and loading the contract fails.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetELabLibMasterKeyParse", ReplyAction:="*")>  _
        Function GetELabLibMasterKeyParseAsync(ByVal request As GetELabLibMasterKeyParseRequest) As System.Threading.Tasks.Task(Of GetELabLibMasterKeyParseResponse)
        
        ''' <summary>
        ''' Action comparison is exact and ordinal, not by prefix or suffix. This string and
        ''' GetELabLibMasterKeyParse therefore never collide, even though the shorter name forms the
        ''' tail of the longer one.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetELabLibMasterPriorityKeyParse", ReplyAction:="*")>  _
        Function GetELabLibMasterPriorityKeyParse(ByVal request As GetELabLibMasterPriorityKeyParseRequest) As GetELabLibMasterPriorityKeyParseResponse
        
        ''' <summary>
        ''' If an earlier failure left the client channel in the Faulted state, this call fails as
        ''' well. The client must then be aborted and recreated before any later call can succeed.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetELabLibMasterPriorityKeyParse", ReplyAction:="*")>  _
        Function GetELabLibMasterPriorityKeyParseAsync(ByVal request As GetELabLibMasterPriorityKeyParseRequest) As System.Threading.Tasks.Task(Of GetELabLibMasterPriorityKeyParseResponse)
        
        ''' <summary>
        ''' GetELabLibSub has Parse and KeyParse counterparts below. Unlike the Master operations it
        ''' has no PriorityKeyParse variant, so this contract offers no operation with that shape
        ''' for Sub data.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetELabLibSub", ReplyAction:="*")>  _
        Function GetELabLibSub(ByVal request As GetELabLibSubRequest) As GetELabLibSubResponse
        
        ''' <summary>
        ''' Reading the Task's Result instead of awaiting it blocks the calling thread just as the
        ''' synchronous form does. It also wraps any failure in an AggregateException rather than
        ''' rethrowing the original exception.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetELabLibSub", ReplyAction:="*")>  _
        Function GetELabLibSubAsync(ByVal request As GetELabLibSubRequest) As System.Threading.Tasks.Task(Of GetELabLibSubResponse)
        
        ''' <summary>
        ''' Like the other Parse operations in this contract, this one carries its own Action ending
        ''' in Parse and its own request and response types. It shares none of them with
        ''' GetELabLibSub.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetELabLibSubParse", ReplyAction:="*")>  _
        Function GetELabLibSubParse(ByVal request As GetELabLibSubParseRequest) As GetELabLibSubParseResponse
        
        ''' <summary>
        ''' Both members of the pair use the identical Action. The asynchronous form is only a
        ''' client-side calling pattern, and the service receives the same message whichever one is
        ''' called.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetELabLibSubParse", ReplyAction:="*")>  _
        Function GetELabLibSubParseAsync(ByVal request As GetELabLibSubParseRequest) As System.Threading.Tasks.Task(Of GetELabLibSubParseResponse)
        
        ''' <summary>
        ''' The Action and message types here are separate from those of GetELabLibMasterKeyParse.
        ''' The Master and Sub key operations share no request or response type.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetELabLibSubKeyParse", ReplyAction:="*")>  _
        Function GetELabLibSubKeyParse(ByVal request As GetELabLibSubKeyParseRequest) As GetELabLibSubKeyParseResponse
        
        ''' <summary>
        ''' An Await on this Task resumes on the captured synchronization context when one exists.
        ''' Code after the Await therefore runs back on the UI thread if the call was started there.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetELabLibSubKeyParse", ReplyAction:="*")>  _
        Function GetELabLibSubKeyParseAsync(ByVal request As GetELabLibSubKeyParseRequest) As System.Threading.Tasks.Task(Of GetELabLibSubKeyParseResponse)
        
        ''' <summary>
        ''' GetELabSpcLib is paired only with GetELabSpcLibParse. No Key or PriorityKey variant
        ''' exists for it in this contract.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetELabSpcLib", ReplyAction:="*")>  _
        Function GetELabSpcLib(ByVal request As GetELabSpcLibRequest) As GetELabSpcLibResponse
        
        ''' <summary>
        ''' The type argument of the Task must remain GetELabSpcLibResponse, the synchronous return
        ''' type. If the two differ, WCF rejects the pair when it builds the contract description.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetELabSpcLib", ReplyAction:="*")>  _
        Function GetELabSpcLibAsync(ByVal request As GetELabSpcLibRequest) As System.Threading.Tasks.Task(Of GetELabSpcLibResponse)
        
        ''' <summary>
        ''' The reply is a GetELabSpcLibParseResponse, not a GetELabSpcLibResponse. The two forms of
        ''' SpcLib data come back in different types.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetELabSpcLibParse", ReplyAction:="*")>  _
        Function GetELabSpcLibParse(ByVal request As GetELabSpcLibParseRequest) As GetELabSpcLibParseResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetELabSpcLibParse", ReplyAction:="*")>  _
        Function GetELabSpcLibParseAsync(ByVal request As GetELabSpcLibParseRequest) As System.Threading.Tasks.Task(Of GetELabSpcLibParseResponse)
        
        ''' <summary>
        ''' GetFtp and GetFtpParse follow the same plain and Parse pairing as the library
        ''' operations. Each Action ends in the exact method name.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetFtp", ReplyAction:="*")>  _
        Function GetFtp(ByVal request As GetFtpRequest) As GetFtpResponse
        
        ''' <summary>
        ''' When the binding's timeout expires, awaiting this Task throws TimeoutException. The
        ''' service may still have processed the request, so retrying the call can repeat its
        ''' effect.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetFtp", ReplyAction:="*")>  _
        Function GetFtpAsync(ByVal request As GetFtpRequest) As System.Threading.Tasks.Task(Of GetFtpResponse)
        
        ''' <summary>
        ''' The reply type is GetFtpParseResponse. Callers switching from GetFtp must also change
        ''' the code that reads the reply.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetFtpParse", ReplyAction:="*")>  _
        Function GetFtpParse(ByVal request As GetFtpParseRequest) As GetFtpParseResponse
        
        ''' <summary>
        ''' The request goes out as soon as this method is called, not when the returned Task is
        ''' first awaited.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetFtpParse", ReplyAction:="*")>  _
        Function GetFtpParseAsync(ByVal request As GetFtpParseRequest) As System.Threading.Tasks.Task(Of GetFtpParseResponse)
        
        ''' <summary>
        ''' GetAuth has no Parse variant in this contract, so GetAuthResponse is its only reply
        ''' shape.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetAuth", ReplyAction:="*")>  _
        Function GetAuth(ByVal request As GetAuthRequest) As GetAuthResponse
        
        ''' <summary>
        ''' Calling Open on the client before starting several Tasks like this one keeps the first
        ''' calls from queuing behind the channel's automatic open.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetAuth", ReplyAction:="*")>  _
        Function GetAuthAsync(ByVal request As GetAuthRequest) As System.Threading.Tasks.Task(Of GetAuthResponse)
        
        ''' <summary>
        ''' GetLastONO has a Parse variant below. GetLastLibDate, which follows it, has none.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetLastONO", ReplyAction:="*")>  _
        Function GetLastONO(ByVal request As GetLastONORequest) As GetLastONOResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetLastONO", ReplyAction:="*")>  _
        Function GetLastONOAsync(ByVal request As GetLastONORequest) As System.Threading.Tasks.Task(Of GetLastONOResponse)
        
        ''' <summary>
        ''' GetLastONOParse has its own request type, so a GetLastONORequest cannot be reused for
        ''' it.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetLastONOParse", ReplyAction:="*")>  _
        Function GetLastONOParse(ByVal request As GetLastONOParseRequest) As GetLastONOParseResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetLastONOParse", ReplyAction:="*")>  _
        Function GetLastONOParseAsync(ByVal request As GetLastONOParseRequest) As System.Threading.Tasks.Task(Of GetLastONOParseResponse)
        
        ''' <summary>
        ''' GetLastLibDate is one of the operations without a Parse form. GetLastLibDateResponse is
        ''' its only reply type.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetLastLibDate", ReplyAction:="*")>  _
        Function GetLastLibDate(ByVal request As GetLastLibDateRequest) As GetLastLibDateResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetLastLibDate", ReplyAction:="*")>  _
        Function GetLastLibDateAsync(ByVal request As GetLastLibDateRequest) As System.Threading.Tasks.Task(Of GetLastLibDateResponse)
        
        ''' <summary>
        ''' HRequestServerSend and HRequestCancel each have a Parse counterpart. None of the three
        ''' SRequest operations further down has one.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/HRequestServerSend", ReplyAction:="*")>  _
        Function HRequestServerSend(ByVal request As HRequestServerSendRequest) As HRequestServerSendResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/HRequestServerSend", ReplyAction:="*")>  _
        Function HRequestServerSendAsync(ByVal request As HRequestServerSendRequest) As System.Threading.Tasks.Task(Of HRequestServerSendResponse)
        
        ''' <summary>
        ''' The Action differs from HRequestServerSend only by the trailing Parse, and exact
        ''' matching keeps the two handlers apart on the service.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/HRequestServerSendParse", ReplyAction:="*")>  _
        Function HRequestServerSendParse(ByVal request As HRequestServerSendParseRequest) As HRequestServerSendParseResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/HRequestServerSendParse", ReplyAction:="*")>  _
        Function HRequestServerSendParseAsync(ByVal request As HRequestServerSendParseRequest) As System.Threading.Tasks.Task(Of HRequestServerSendParseResponse)
        
        ''' <summary>
        ''' HRequestCancel and SRequestCancelServerReceive are distinct operations with distinct
        ''' Actions. A call to one is never routed to the other by this contract.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/HRequestCancel", ReplyAction:="*")>  _
        Function HRequestCancel(ByVal request As HRequestCancelRequest) As HRequestCancelResponse
        
        ''' <summary>
        ''' The Task form of the cancel call gives no guarantee of ordering against other pending
        ''' Tasks on the same client. A caller that needs the cancel to follow a send must await the
        ''' send first.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/HRequestCancel", ReplyAction:="*")>  _
        Function HRequestCancelAsync(ByVal request As HRequestCancelRequest) As System.Threading.Tasks.Task(Of HRequestCancelResponse)
        
        ''' <summary>
        ''' HRequestCancelParse takes an HRequestCancelParseRequest, not the plain cancel request
        ''' type.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/HRequestCancelParse", ReplyAction:="*")>  _
        Function HRequestCancelParse(ByVal request As HRequestCancelParseRequest) As HRequestCancelParseResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/HRequestCancelParse", ReplyAction:="*")>  _
        Function HRequestCancelParseAsync(ByVal request As HRequestCancelParseRequest) As System.Threading.Tasks.Task(Of HRequestCancelParseResponse)
        
        ''' <summary>
        ''' The Action of SRequestCancelServerReceive contains ServerReceive, but it does not match
        ''' SRequestServerReceive, because the service compares the full string.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/SRequestCancelServerReceive", ReplyAction:="*")>  _
        Function SRequestCancelServerReceive(ByVal request As SRequestCancelServerReceiveRequest) As SRequestCancelServerReceiveResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/SRequestCancelServerReceive", ReplyAction:="*")>  _
        Function SRequestCancelServerReceiveAsync(ByVal request As SRequestCancelServerReceiveRequest) As System.Threading.Tasks.Task(Of SRequestCancelServerReceiveResponse)
        
        ''' <summary>
        ''' SRequestServerReceive and SRequestServerReceiveHospital differ only by the Hospital
        ''' suffix in their Actions and types. Because matching is exact, each call reaches its own
        ''' handler.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/SRequestServerReceive", ReplyAction:="*")>  _
        Function SRequestServerReceive(ByVal request As SRequestServerReceiveRequest) As SRequestServerReceiveResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/SRequestServerReceive", ReplyAction:="*")>  _
        Function SRequestServerReceiveAsync(ByVal request As SRequestServerReceiveRequest) As System.Threading.Tasks.Task(Of SRequestServerReceiveResponse)
        
        ''' <summary>
        ''' The Hospital variant has its own request and response types. A
        ''' SRequestServerReceiveRequest cannot be sent through it.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/SRequestServerReceiveHospital", ReplyAction:="*")>  _
        Function SRequestServerReceiveHospital(ByVal request As SRequestServerReceiveHospitalRequest) As SRequestServerReceiveHospitalResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/SRequestServerReceiveHospital", ReplyAction:="*")>  _
        Function SRequestServerReceiveHospitalAsync(ByVal request As SRequestServerReceiveHospitalRequest) As System.Threading.Tasks.Task(Of SRequestServerReceiveHospitalResponse)
        
        ''' <summary>
        ''' In this HResult group, HResultServerReceive, HResultServerReceivePatient and
        ''' HResultServerUpdate each have a Parse counterpart with its own Action.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/HResultServerReceive", ReplyAction:="*")>  _
        Function HResultServerReceive(ByVal request As HResultServerReceiveRequest) As HResultServerReceiveResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/HResultServerReceive", ReplyAction:="*")>  _
        Function HResultServerReceiveAsync(ByVal request As HResultServerReceiveRequest) As System.Threading.Tasks.Task(Of HResultServerReceiveResponse)
        
        ''' <summary>
        ''' The same operation name with a Test prefix, TestHResultServerReceiveParse, appears near
        ''' the end of the contract as a separate operation with its own types.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/HResultServerReceiveParse", ReplyAction:="*")>  _
        Function HResultServerReceiveParse(ByVal request As HResultServerReceiveParseRequest) As HResultServerReceiveParseResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/HResultServerReceiveParse", ReplyAction:="*")>  _
        Function HResultServerReceiveParseAsync(ByVal request As HResultServerReceiveParseRequest) As System.Threading.Tasks.Task(Of HResultServerReceiveParseResponse)
        
        ''' <summary>
        ''' The Action differs from HResultServerReceive by the Patient suffix. Exact matching keeps
        ''' the two operations distinct.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/HResultServerReceivePatient", ReplyAction:="*")>  _
        Function HResultServerReceivePatient(ByVal request As HResultServerReceivePatientRequest) As HResultServerReceivePatientResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/HResultServerReceivePatient", ReplyAction:="*")>  _
        Function HResultServerReceivePatientAsync(ByVal request As HResultServerReceivePatientRequest) As System.Threading.Tasks.Task(Of HResultServerReceivePatientResponse)
        
        ''' <summary>
        ''' HResultServerReceivePatientParse returns its own response type, separate from both
        ''' HResultServerReceiveParse and HResultServerReceivePatient.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/HResultServerReceivePatientParse", ReplyAction:="*")>  _
        Function HResultServerReceivePatientParse(ByVal request As HResultServerReceivePatientParseRequest) As HResultServerReceivePatientParseResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/HResultServerReceivePatientParse", ReplyAction:="*")>  _
        Function HResultServerReceivePatientParseAsync(ByVal request As HResultServerReceivePatientParseRequest) As System.Threading.Tasks.Task(Of HResultServerReceivePatientParseResponse)
        
        ''' <summary>
        ''' HResultServerUpdate takes an HResultServerUpdateRequest, and the service dispatches it
        ''' by the Update Action, not by any of the Receive Actions.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/HResultServerUpdate", ReplyAction:="*")>  _
        Function HResultServerUpdate(ByVal request As HResultServerUpdateRequest) As HResultServerUpdateResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/HResultServerUpdate", ReplyAction:="*")>  _
        Function HResultServerUpdateAsync(ByVal request As HResultServerUpdateRequest) As System.Threading.Tasks.Task(Of HResultServerUpdateResponse)
        
        ''' <summary>
        ''' The Parse variant of the update has its own request and response types, like every other
        ''' Parse operation in the contract.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/HResultServerUpdateParse", ReplyAction:="*")>  _
        Function HResultServerUpdateParse(ByVal request As HResultServerUpdateParseRequest) As HResultServerUpdateParseResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/HResultServerUpdateParse", ReplyAction:="*")>  _
        Function HResultServerUpdateParseAsync(ByVal request As HResultServerUpdateParseRequest) As System.Threading.Tasks.Task(Of HResultServerUpdateParseResponse)
        
        ''' <summary>
        ''' SResultServerSend has no Parse variant in this contract, unlike HResultServerReceive and
        ''' HResultServerUpdate. Callers only get the shape its own response type defines.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/SResultServerSend", ReplyAction:="*")>  _
        Function SResultServerSend(ByVal request As SResultServerSendRequest) As SResultServerSendResponse
        
        ''' <summary>
        ''' The await of this Task yields SResultServerSendResponse, the same type the synchronous
        ''' form returns.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/SResultServerSend", ReplyAction:="*")>  _
        Function SResultServerSendAsync(ByVal request As SResultServerSendRequest) As System.Threading.Tasks.Task(Of SResultServerSendResponse)
        
        ''' <summary>
        ''' Of the LabLibMap operations, HLabLibMapServerSend and HLabLibMapServerReceive have Parse
        ''' variants. SLabLibMapServerReceive, SLabLibMapServerSend and SLabLibMapServerCreate do
        ''' not.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/HLabLibMapServerSend", ReplyAction:="*")>  _
        Function HLabLibMapServerSend(ByVal request As HLabLibMapServerSendRequest) As HLabLibMapServerSendResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/HLabLibMapServerSend", ReplyAction:="*")>  _
        Function HLabLibMapServerSendAsync(ByVal request As HLabLibMapServerSendRequest) As System.Threading.Tasks.Task(Of HLabLibMapServerSendResponse)
        
        ''' <summary>
        ''' The Parse form returns HLabLibMapServerSendParseResponse, separate from the plain
        ''' HLabLibMapServerSend reply.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/HLabLibMapServerSendParse", ReplyAction:="*")>  _
        Function HLabLibMapServerSendParse(ByVal request As HLabLibMapServerSendParseRequest) As HLabLibMapServerSendParseResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/HLabLibMapServerSendParse", ReplyAction:="*")>  _
        Function HLabLibMapServerSendParseAsync(ByVal request As HLabLibMapServerSendParseRequest) As System.Threading.Tasks.Task(Of HLabLibMapServerSendParseResponse)
        
        ''' <summary>
        ''' SLabLibMapServerReceive and HLabLibMapServerReceive differ only in their first letter.
        ''' Action comparison is ordinal, so they reach different handlers.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/SLabLibMapServerReceive", ReplyAction:="*")>  _
        Function SLabLibMapServerReceive(ByVal request As SLabLibMapServerReceiveRequest) As SLabLibMapServerReceiveResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/SLabLibMapServerReceive", ReplyAction:="*")>  _
        Function SLabLibMapServerReceiveAsync(ByVal request As SLabLibMapServerReceiveRequest) As System.Threading.Tasks.Task(Of SLabLibMapServerReceiveResponse)
        
        ''' <summary>
        ''' SLabLibMapServerSend and HLabLibMapServerSend likewise differ only by the first
        ''' character of the Action. Each has its own request and response types.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/SLabLibMapServerSend", ReplyAction:="*")>  _
        Function SLabLibMapServerSend(ByVal request As SLabLibMapServerSendRequest) As SLabLibMapServerSendResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/SLabLibMapServerSend", ReplyAction:="*")>  _
        Function SLabLibMapServerSendAsync(ByVal request As SLabLibMapServerSendRequest) As System.Threading.Tasks.Task(Of SLabLibMapServerSendResponse)
        
        ''' <summary>
        ''' SLabLibMapServerCreate has a separate counterpart, TestSLabLibMapServerCreate, further
        ''' down. The two share no Action or message types.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/SLabLibMapServerCreate", ReplyAction:="*")>  _
        Function SLabLibMapServerCreate(ByVal request As SLabLibMapServerCreateRequest) As SLabLibMapServerCreateResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/SLabLibMapServerCreate", ReplyAction:="*")>  _
        Function SLabLibMapServerCreateAsync(ByVal request As SLabLibMapServerCreateRequest) As System.Threading.Tasks.Task(Of SLabLibMapServerCreateResponse)
        
        ''' <summary>
        ''' HLabLibMapServerReceive is paired with HLabLibMapServerReceiveParse below, which has its
        ''' own Action and types.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/HLabLibMapServerReceive", ReplyAction:="*")>  _
        Function HLabLibMapServerReceive(ByVal request As HLabLibMapServerReceiveRequest) As HLabLibMapServerReceiveResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/HLabLibMapServerReceive", ReplyAction:="*")>  _
        Function HLabLibMapServerReceiveAsync(ByVal request As HLabLibMapServerReceiveRequest) As System.Threading.Tasks.Task(Of HLabLibMapServerReceiveResponse)
        
        ''' <summary>
        ''' This is the last Parse operation before the Test operations. Its reply is
        ''' HLabLibMapServerReceiveParseResponse.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/HLabLibMapServerReceiveParse", ReplyAction:="*")>  _
        Function HLabLibMapServerReceiveParse(ByVal request As HLabLibMapServerReceiveParseRequest) As HLabLibMapServerReceiveParseResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/HLabLibMapServerReceiveParse", ReplyAction:="*")>  _
        Function HLabLibMapServerReceiveParseAsync(ByVal request As HLabLibMapServerReceiveParseRequest) As System.Threading.Tasks.Task(Of HLabLibMapServerReceiveParseResponse)
        
        ''' <summary>
        ''' This operation and TestSResult are the only ones here that take no request object and
        ''' return a bare Integer. For them WCF builds the body wrapper elements from the operation
        ''' name. Renaming the method therefore changes the element names sent to the service, even
        ''' though the Action string stays the same.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/TestHRequest", ReplyAction:="*")>  _
        Function TestHRequest() As Integer
        
        ''' <summary>
        ''' This has the same unwrapped shape as TestHRequest. The Task result carries the Integer
        ''' that the synchronous call returns, so the return types of the two must change together.
        ''' Errors from the async form are delivered through the Task, not thrown at the call site.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/TestHRequest", ReplyAction:="*")>  _
        Function TestHRequestAsync() As System.Threading.Tasks.Task(Of Integer)
        
        ''' <summary>
        ''' Because no request object is involved, this operation sends an empty body wrapper named
        ''' after the operation. Adding a parameter changes that body and the message the service
        ''' receives.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/TestSResult", ReplyAction:="*")>  _
        Function TestSResult() As Integer
        
        ''' <summary>
        ''' WCF reads the Integer result from an element named TestSResultResult inside a
        ''' TestSResultResponse wrapper, both derived from the operation name. Renaming the
        ''' operation changes what the client expects in the reply.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/TestSResult", ReplyAction:="*")>  _
        Function TestSResultAsync() As System.Threading.Tasks.Task(Of Integer)
        
        ''' <summary>
        ''' TestHMapSend, TestSLabLibMapServerCreate and TestHResultServerReceiveParse each have
        ''' their own Action and message types, separate from HLabLibMapServerSend,
        ''' SLabLibMapServerCreate and HResultServerReceiveParse. The service tells them apart only
        ''' by Action, so these strings must stay distinct from the ones they resemble.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/TestHMapSend", ReplyAction:="*")>  _
        Function TestHMapSend(ByVal request As TestHMapSendRequest) As TestHMapSendResponse
        
        ''' <summary>
        ''' The Task completes with TestHMapSendResponse, the same type the synchronous TestHMapSend
        ''' returns.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/TestHMapSend", ReplyAction:="*")>  _
        Function TestHMapSendAsync(ByVal request As TestHMapSendRequest) As System.Threading.Tasks.Task(Of TestHMapSendResponse)
        
        ''' <summary>
        ''' TestSLabLibMapServerCreate takes its own request type, so a
        ''' SLabLibMapServerCreateRequest cannot be passed to it.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/TestSLabLibMapServerCreate", ReplyAction:="*")>  _
        Function TestSLabLibMapServerCreate(ByVal request As TestSLabLibMapServerCreateRequest) As TestSLabLibMapServerCreateResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/TestSLabLibMapServerCreate", ReplyAction:="*")>  _
        Function TestSLabLibMapServerCreateAsync(ByVal request As TestSLabLibMapServerCreateRequest) As System.Threading.Tasks.Task(Of TestSLabLibMapServerCreateResponse)
        
        ''' <summary>
        ''' TestHResultServerReceiveParse has its own request and response types. Code written
        ''' against HResultServerReceiveParseResponse does not accept this reply without change.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/TestHResultServerReceiveParse", ReplyAction:="*")>  _
        Function TestHResultServerReceiveParse(ByVal request As TestHResultServerReceiveParseRequest) As TestHResultServerReceiveParseResponse
        
        ''' <summary>
        ''' This is the last pair in the contract. Adding an operation means adding both a
        ''' synchronous and an Async member with one new, unique Action shared between them.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/TestHResultServerReceiveParse", ReplyAction:="*")>  _
        Function TestHResultServerReceiveParseAsync(ByVal request As TestHResultServerReceiveParseRequest) As System.Threading.Tasks.Task(Of TestHResultServerReceiveParseResponse)
        
    End Interface
    
End Namespace
