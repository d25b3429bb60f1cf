Option Strict On
Option Explicit On


Namespace ServiceReference4
    
    ''' <summary>
    ''' Carries sCid together with date1, date2 and status. The serializer matches elements by name
    ''' and namespace, so renaming a field or changing the namespace makes the other side stop
    ''' recognising that element.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://tempuri.org/")>  _
    Public Class SRequestServerReceiveRequestBody
        
        ''' <summary>
        ''' With EmitDefaultValue false, a field left as Nothing is left out of the XML rather than
        ''' written as a nil element. Order 0 makes this the first element written.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public sCid As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public date1 As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
        Public date2 As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=3)>  _
        Public status As String
        
        ''' <summary>
        ''' All fields start as Nothing, so serializing an instance built this way writes no member
        ''' elements at all.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Arguments go to the fields of the same name in the same order. Any argument given as
        ''' Nothing is left out when the object is serialized.
        ''' </summary>
        Public Sub New(ByVal sCid As String, ByVal date1 As String, ByVal date2 As String, ByVal status As String)
            MyBase.New
            Me.sCid = sCid
            Me.date1 = date1
            Me.date2 = date2
            Me.status = status
        End Sub
    End Class

    ''' <summary>
    ''' Same shape as SRequestServerReceiveRequestBody, with one extra member, sHosNum, inserted
    ''' after sCid.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://tempuri.org/")> _
    Public Class SRequestServerReceiveHospitalRequestBody

        ''' <summary>
        ''' Here sHosNum takes slot 1, so date1, date2
        ''' and status move to 2, 3 and 4 compared with the other bodies.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Order:=0)> _
        Public sCid As String

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Order:=1)> _
        Public sHosNum As String

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Order:=2)> _
        Public date1 As String

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Order:=3)> _
        Public date2 As String

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Order:=4)> _
        Public status As String

        ''' <summary>
        ''' Fields stay Nothing until the serializer or the caller assigns them.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub

        ''' <summary>
        ''' The argument order matches the Order values 0 to 4, so sHosNum is passed second.
        ''' </summary>
        Public Sub New(ByVal sCid As String, ByVal sHosNum As String , ByVal date1 As String, ByVal date2 As String, ByVal status As String)
            MyBase.New
            Me.sCid = sCid
            Me.sHosNum = sHosNum
            Me.date1 = date1
            Me.date2 = date2
            Me.status = status
        End Sub
    End Class

    ''' <summary>
    ''' Keyed by hosNum at Order 0 and has no sCid. The remaining three members keep Order 1 to 3,
    ''' as in SRequestServerReceiveRequestBody.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://tempuri.org/")> _
    Public Class HResultServerReceiveRequestBody

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)> _
        Public hosNum As String

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)> _
        Public date1 As String

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)> _
        Public date2 As String

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=3)> _
        Public status As String

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal hosNum As String, ByVal date1 As String, ByVal date2 As String, ByVal status As String)
            MyBase.New
            Me.hosNum = hosNum
            Me.date1 = date1
            Me.date2 = date2
            Me.status = status
        End Sub
    End Class

    ''' <summary>
    ''' Its member names, types and Order values are identical to those of
    ''' HResultServerReceiveRequestBody. A change to one class is not carried over to the other, so
    ''' both must be edited if they are to stay alike.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://tempuri.org/")> _
    Public Class HResultServerReceiveParseRequestBody

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)> _
        Public hosNum As String

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)> _
        Public date1 As String

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)> _
        Public date2 As String

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=3)> _
        Public status As String

        Public Sub New()
            MyBase.New
        End Sub

        ''' <summary>
        ''' Fills hosNum, date1, date2 and status in that order. A Nothing argument leaves its
        ''' element out of the serialized body.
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
