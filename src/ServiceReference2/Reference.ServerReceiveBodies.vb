' Declares data-contract bodies for service request messages, each a plain holder of string fields
' that the WCF DataContractSerializer writes as XML elements in the tempuri.org namespace. A
' caller fills a body through its parameterized constructor, or through its public fields after
' the parameterless one, and hands it to the serializer. The DataMember Order values fix the
' element sequence, and EmitDefaultValue:=false omits any field still Nothing. No state is shared
' between the classes.
Namespace ServiceReference2
    
    ''' <summary>
    ''' DebuggerStepThrough makes the debugger step over these members. EditorBrowsable Advanced
    ''' hides the class from IntelliSense lists that show only common members.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://tempuri.org/"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Class SRequestServerReceiveRequestBody
        Inherits Object
        
        ''' <summary>
        ''' Because EmitDefaultValue is false, a field left as Nothing produces no element at all
        ''' rather than a nil element. An empty string is not a default value, so it is still
        ''' written. Order places sCid first, followed by date1, date2 and status.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public sCid As String
        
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
        ''' Me. is required on each assignment because the parameters share the field names. Without
        ''' it, each line would assign the parameter to itself and leave the field Nothing, so the
        ''' element would silently drop from the message.
        ''' </summary>
        Public Sub New(ByVal sCid As String, ByVal date1 As String, ByVal date2 As String, ByVal status As String)
            MyBase.New
            Me.sCid = sCid
            Me.date1 = date1
            Me.date2 = date2
            Me.status = status
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://tempuri.org/"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Class SRequestServerReceiveHospitalRequestBody
        Inherits Object
        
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
        ''' The parameter order follows the DataMember Order values, so positional calls line up
        ''' with the serialized element sequence.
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
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://tempuri.org/"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Class HResultServerReceiveRequestBody
        Inherits Object
        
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
        ''' Each field is assigned through Me. because the parameter names shadow the fields.
        ''' </summary>
        Public Sub New(ByVal hosNum As String, ByVal date1 As String, ByVal date2 As String, ByVal status As String)
            MyBase.New
            Me.hosNum = hosNum
            Me.date1 = date1
            Me.date2 = date2
            Me.status = status
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://tempuri.org/"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Class HResultServerReceiveParseRequestBody
        Inherits Object
        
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
        ''' Any argument passed as Nothing leaves its element out of the serialized body.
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
