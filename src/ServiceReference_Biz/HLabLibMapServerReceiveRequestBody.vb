' Carries five string values as a request message body, which the data contract serializer writes
' in a fixed order: hosNum, ocsGroup, date1, date2 and status.
Namespace ServiceReference_Biz
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class HLabLibMapServerReceiveRequestBody
        
        ''' <summary>
        ''' With EmitDefaultValue false, a field left Nothing is left out of the serialized body
        ''' rather than written as an empty element.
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
        ''' This constructor leaves every field Nothing, so the body serializes with no elements
        ''' until fields are assigned.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' The parameters shadow the same-named fields, so Me is needed to assign them.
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
