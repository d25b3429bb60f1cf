' These four classes are the bodies of request messages that a service client sends. Each class
' holds only public string fields, and the data-contract serializer writes them as XML elements in
' the namespace set on each class. The Order values fix the element sequence. EmitDefaultValue set
' to false means a field left as Nothing is left out of the message instead of being sent as nil.
' Each class has an empty constructor and one that fills every field in declared order.
Namespace ServiceReference1

    ''' <summary>
    ''' The contract and element names come from the class and field names, because no Name is
    ''' given. Renaming either one changes what goes on the wire.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://tempuri.org/")>  _
    Public Class SRequestServerReceiveRequestBody

        ''' <summary>
        ''' An empty string is not the default for String, so "" is still sent as an empty element.
        ''' Only Nothing drops the element.
        ''' </summary>
        <Global.System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public sCid As String

        <Global.System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public date1 As String

        <Global.System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
        Public date2 As String

        <Global.System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=3)>  _
        Public status As String

        ''' <summary>
        ''' This leaves every field as Nothing, so serializing the object without setting fields
        ''' produces a body with no child elements.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub

        ''' <summary>
        ''' The parameters follow the same sequence as the Order values. Passing Nothing for one
        ''' argument omits just that element.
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
    ''' This has the same layout as the class above, with sHosNum added at Order 1. That moves
    ''' date1, date2 and status to 2, 3 and 4.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://tempuri.org/")>  _
    Public Class SRequestServerReceiveHospitalRequestBody

        <Global.System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public sCid As String

        ''' <summary>
        ''' Any code that relies on element position must account for this extra field coming before
        ''' date1.
        ''' </summary>
        <Global.System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public sHosNum As String

        <Global.System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
        Public date1 As String

        <Global.System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=3)>  _
        Public date2 As String

        <Global.System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=4)>  _
        Public status As String

        Public Sub New()
            MyBase.New
        End Sub

        ''' <summary>
        ''' Callers passing arguments by position must put sHosNum second, ahead of date1.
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
    ''' This matches the first class except that hosNum takes the first slot where sCid was.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://tempuri.org/")>  _
    Public Class HResultServerReceiveRequestBody

        <Global.System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public hosNum As String

        <Global.System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public date1 As String

        <Global.System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
        Public date2 As String

        <Global.System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=3)>  _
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
    ''' The fields and order match the class above, but it is a separate type with a different
    ''' contract name taken from its own class name. The two are not interchangeable where a
    ''' parameter names one of them.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://tempuri.org/")>  _
    Public Class HResultServerReceiveParseRequestBody

        <Global.System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public hosNum As String

        <Global.System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public date1 As String

        <Global.System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
        Public date2 As String

        <Global.System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=3)>  _
        Public status As String

        Public Sub New()
            MyBase.New
        End Sub

        ''' <summary>
        ''' Arguments map one-to-one onto fields. No value is checked or changed here.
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
