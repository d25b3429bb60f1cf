' Two data-contract classes hold the same five string fields, hosNum, ocsGroup, date1, date2 and
' status, and serve as message bodies for service requests. A caller builds a body either through
' the empty constructor and field assignments, or through the five-argument constructor. The
' data-contract serializer then writes the fields as XML elements in the contract's namespace,
' following the Order values 0 to 4.
Imports System.Runtime.Serialization

Namespace ServiceReference2
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class HLabLibMapServerReceiveRequestBody
        
        ''' <summary>
        ''' Order fixes where this element sits in the body. EmitDefaultValue false drops a field
        ''' that is Nothing from the message, but an empty string is not the default and is still
        ''' written.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, [Order]:=0)>  _
        Public hosNum As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, [Order]:=1)>  _
        Public ocsGroup As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, [Order]:=2)>  _
        Public date1 As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, [Order]:=3)>  _
        Public date2 As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, [Order]:=4)>  _
        Public status As String
        
        ''' <summary>
        ''' Every field starts as Nothing, so serializing an untouched instance produces a body with
        ''' no elements.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Arguments map to fields by position. All five are strings, so swapping date1 and date2
        ''' compiles silently.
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
    ''' Matches the class above field for field, with the same orders and namespace. Editing one
    ''' class does not change the other.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class HLabLibMapServerReceiveParseRequestBody
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, [Order]:=0)>  _
        Public hosNum As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, [Order]:=1)>  _
        Public ocsGroup As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, [Order]:=2)>  _
        Public date1 As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, [Order]:=3)>  _
        Public date2 As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, [Order]:=4)>  _
        Public status As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Uses the same positional mapping as the other class's constructor.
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
End Namespace
