' Holds two request bodies that are serialized as data contracts in the service's XML namespace.
' GetLastONORequestBody carries four strings, and HRequestCancelRequestBody carries a similar four
' plus oNo. Each type has public fields and a constructor that fills them in parameter order, and
' serialization writes the fields in their Order sequence.
Namespace ServiceReference1
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://tempuri.org/")>  _
    Public Class GetLastONORequestBody
        
        ''' <summary>
        ''' EmitDefaultValue false means a field left as Nothing is left out of the serialized body
        ''' rather than written as a nil element. Order 0 to 3 fixes the element sequence as cid,
        ''' hosnum, cno, wno.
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
        ''' Leaves every field Nothing, so a body built this way and sent unchanged serializes with
        ''' no member elements.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Copies each argument into its field; Me. is needed because the parameters shadow the
        ''' fields.
        ''' </summary>
        Public Sub New(ByVal cid As String, ByVal hosnum As String, ByVal cno As String, ByVal wno As String)
            MyBase.New
            Me.cid = cid
            Me.hosnum = hosnum
            Me.cno = cno
            Me.wno = wno
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://tempuri.org/")>  _
    Public Class HRequestCancelRequestBody
        
        ''' <summary>
        ''' XML names are case-sensitive, so cId here and cid in GetLastONORequestBody serialize as
        ''' different elements.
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
        ''' oNo, at Order 4, is written last, after the four identifying members.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=4)>  _
        Public oNo As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Passing Nothing for any argument drops that member from the message.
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
