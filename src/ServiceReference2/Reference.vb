' Defines two request-body classes that the data contract serializer turns into XML elements in
' the contract's namespace. Each class can be built empty and filled field by field, or filled all
' at once through its full constructor. The Order values fix the sequence in which the fields are
' written.
Option Strict On
Option Explicit On


Namespace ServiceReference2
    
    ''' <summary>
    ''' DebuggerStepThrough makes the debugger step over this code, and EditorBrowsable Advanced
    ''' hides the class from default IntelliSense lists.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://tempuri.org/")>  _
    Public Class GetLastONORequestBody
        
        ''' <summary>
        ''' With EmitDefaultValue false, a field left as Nothing is left out of the message rather
        ''' than written as nil.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public cid As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public hosnum As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
        Public cno As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=3)>  _
        Public wno As String
        
        ''' <summary>
        ''' Leaves all four fields as Nothing, so nothing is written until they are set.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal cid As String, ByVal hosnum As String, ByVal cno As String, ByVal wno As String)
            MyBase.New
            Me.cid = cid
            Me.hosnum = hosnum
            Me.cno = cno
            Me.wno = wno
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://tempuri.org/")>  _
    Public Class HRequestCancelRequestBody
        
        ''' <summary>
        ''' XML element names are case-sensitive, so these members serialize as cId, hosNum, cNo and
        ''' wNo, not as the spellings used in the first class.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public cId As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public hosNum As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
        Public cNo As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=3)>  _
        Public wNo As String
        
        ''' <summary>
        ''' With Order 4, oNo is always written after the four fields it shares with the first
        ''' class.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=4)>  _
        Public oNo As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Assigns the five arguments in their serialization order.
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
    
End Namespace
