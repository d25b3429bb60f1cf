Namespace ServiceReference1
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class HLabLibMapServerReceiveRequestBody
        
        ''' <summary>
        ''' Order fixes the element sequence as hosNum, ocsGroup, date1, date2, status. With
        ''' EmitDefaultValue false, a field left as Nothing is omitted from the XML entirely, while
        ''' an empty string is still written.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public hosNum As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public ocsGroup As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
        Public date1 As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=3)>  _
        Public date2 As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=4)>  _
        Public status As String
        
        ''' <summary>
        ''' Leaves every field Nothing, so a body sent unchanged serializes with no child elements.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Me is needed because each parameter shadows the field of the same name; the parameter
        ''' order matches the serialization Order, so positional arguments land in the matching
        ''' elements.
        ''' </summary>
        Public Sub New(ByVal hosNum As String, ByVal ocsGroup As String, ByVal date1 As String, ByVal date2 As String, ByVal status As String)
            MyBase.New
            Me.hosNum = hosNum
            Me.ocsGroup = ocsGroup
            Me.date1 = date1
            Me.date2 = date2
            Me.status = status
        End Sub
    End Class
    
    ''' <summary>
    ''' Same fields and serialization rules as the receive body, but a separate contract, so edits
    ''' to one class do not carry over to the other.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class HLabLibMapServerReceiveParseRequestBody
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public hosNum As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public ocsGroup As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
        Public date1 As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=3)>  _
        Public date2 As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=4)>  _
        Public status As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal hosNum As String, ByVal ocsGroup As String, ByVal date1 As String, ByVal date2 As String, ByVal status As String)
            MyBase.New
            Me.hosNum = hosNum
            Me.ocsGroup = ocsGroup
            Me.date1 = date1
            Me.date2 = date2
            Me.status = status
        End Sub
    End Class
    
End Namespace
