' Defines the request-body message types for a service client, with one class per operation
' payload, each holding only public string fields. The data contract serializer writes the fields
' in ascending Order and skips any field left Nothing, because every member sets EmitDefaultValue
' to false. Callers either use the parameterless constructor and assign the fields, or pass every
' value to the full constructor, which copies them into the fields. No class validates, trims or
' converts its values, so the format of dates and status values is up to the caller and the remote
' service.
Namespace ServiceReference_Biz

    ''' <summary>
    ''' No Name is given to DataContract, so the contract name is the class name. Renaming the class
    ''' changes the serialized element name and the body no longer matches what the service expects.
    ''' DebuggerStepThrough makes the debugger step over these constructors.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class HRequestCancelRequestBody
        
        ''' <summary>
        ''' Order 0 puts this member first in the serialized body. With EmitDefaultValue false, an
        ''' empty string is still written, and only Nothing is left out.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public cId As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public hosNum As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
        Public cNo As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=3)>  _
        Public wNo As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=4)>  _
        Public oNo As String
        
        ''' <summary>
        ''' Leaves all five fields Nothing, so a body built this way and sent unchanged serializes
        ''' with no child members at all.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Parameters map one to one onto the fields by name. Every argument is a String, so
        ''' swapping two of them still compiles but sends each value under the wrong member.
        ''' </summary>
        Public Sub New(ByVal cId As String, ByVal hosNum As String, ByVal cNo As String, ByVal wNo As String, ByVal oNo As String)
            MyBase.New
            Me.cId = cId
            Me.hosNum = hosNum
            Me.cNo = cNo
            Me.wNo = wNo
            Me.oNo = oNo
        End Sub
    End Class

    ''' <summary>
    ''' Follows the same pattern with four members. date1 and date2 are plain strings, so whatever
    ''' text the caller supplies is sent unchanged.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class SRequestServerReceiveRequestBody
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public sCid As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public date1 As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
        Public date2 As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=3)>  _
        Public status As String
        
        ''' <summary>
        ''' Leaves all four fields Nothing, and each one is omitted from the message until it is
        ''' assigned.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal sCid As String, ByVal date1 As String, ByVal date2 As String, ByVal status As String)
            MyBase.New
            Me.sCid = sCid
            Me.date1 = date1
            Me.date2 = date2
            Me.status = status
        End Sub
    End Class

    ''' <summary>
    ''' Differs from SRequestServerReceiveRequestBody only by sHosNum at Order 1. That moves date1,
    ''' date2 and status one position later in the serialized body, at Orders 2, 3 and 4.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class SRequestServerReceiveHospitalRequestBody
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public sCid As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public sHosNum As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
        Public date1 As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=3)>  _
        Public date2 As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=4)>  _
        Public status As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' The argument order follows the Order values, so sHosNum comes second, between sCid and
        ''' date1.
        ''' </summary>
        Public Sub New(ByVal sCid As String, ByVal sHosNum As String, ByVal date1 As String, ByVal date2 As String, ByVal status As String)
            MyBase.New
            Me.sCid = sCid
            Me.sHosNum = sHosNum
            Me.date1 = date1
            Me.date2 = date2
            Me.status = status
        End Sub
    End Class

    ''' <summary>
    ''' Carries hosNum at Order 0 where the S-prefixed bodies carry sCid, and otherwise has the same
    ''' date1, date2 and status sequence.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class HResultServerReceiveRequestBody
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public hosNum As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public date1 As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
        Public date2 As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=3)>  _
        Public status As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Copies the four arguments straight into the matching fields without checking them, so a
        ''' Nothing argument leaves that member out of the message.
        ''' </summary>
        Public Sub New(ByVal hosNum As String, ByVal date1 As String, ByVal date2 As String, ByVal status As String)
            MyBase.New
            Me.hosNum = hosNum
            Me.date1 = date1
            Me.date2 = date2
            Me.status = status
        End Sub
    End Class

    ''' <summary>
    ''' Its members and their order are identical to HResultServerReceiveRequestBody. Only the class
    ''' name, and so the contract element name, tells the two payloads apart, so one cannot stand in
    ''' for the other.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class HResultServerReceiveParseRequestBody
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public hosNum As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public date1 As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
        Public date2 As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=3)>  _
        Public status As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' The arguments follow Orders 0 to 3: hosNum, date1, date2, then status.
        ''' </summary>
        Public Sub New(ByVal hosNum As String, ByVal date1 As String, ByVal date2 As String, ByVal status As String)
            MyBase.New
            Me.hosNum = hosNum
            Me.date1 = date1
            Me.date2 = date2
            Me.status = status
        End Sub
    End Class
End Namespace
