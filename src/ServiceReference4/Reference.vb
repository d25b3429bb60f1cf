Namespace ServiceReference4
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="GetLastONORequestBody", [Namespace]:="http://tempuri.org/")>  _
    Public Class GetLastONORequestBody
        
        ''' <summary>
        ''' With EmitDefaultValue false, a field left as Nothing is left out of the message entirely
        ''' rather than sent empty; Order 0 makes it the first element.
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
        ''' Leaves all four fields as Nothing, so none of them is written until it is set.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Me is required because each parameter shadows the field of the same name, and Visual
        ''' Basic ignores case.
        ''' </summary>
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
     System.Runtime.Serialization.DataContractAttribute(Name:="HRequestCancelRequestBody", [Namespace]:="http://tempuri.org/")>  _
    Public Class HRequestCancelRequestBody
        
        ''' <summary>
        ''' The five fields follow the same omit-if-Nothing rule, with Order running from 0 to 4, so
        ''' oNo is written last.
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
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Every field is assigned directly, so passing Nothing for any argument drops that element
        ''' from the request.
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
