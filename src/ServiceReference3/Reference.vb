' Two request-body data contracts that carry only string members, written into messages in a fixed
' element order. Each is filled either field by field after the empty constructor or all at once
' by the full constructor.
Option Strict On
Option Explicit On


Namespace ServiceReference3
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://tempuri.org/")>  _
    Public Class HRequestCancelRequestBody
        
        ''' <summary>
        ''' Order values 0 to 4 set element positions in the serialized message. Because
        ''' EmitDefaultValue is false, a field left Nothing is left out of the message instead of
        ''' being sent as nil.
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
        ''' Leaves all five fields Nothing, so none of them is emitted until a caller assigns it.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' The Me. prefix is required here because each parameter has the same name as a field and
        ''' hides it.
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
    ''' Same pattern with four members. The serialized element names follow the field names exactly,
    ''' so this contract uses lowercase names where the class above uses mixed case.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://tempuri.org/")>  _
    Public Class GetLastONORequestBody
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public cid As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public hosnum As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
        Public cno As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=3)>  _
        Public wno As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Visual Basic names are case-insensitive, so each parameter hides its field, and Me.
        ''' selects the field.
        ''' </summary>
        Public Sub New(ByVal cid As String, ByVal hosnum As String, ByVal cno As String, ByVal wno As String)
            MyBase.New
            Me.cid = cid
            Me.hosnum = hosnum
            Me.cno = cno
            Me.wno = wno
        End Sub
    End Class
End Namespace
