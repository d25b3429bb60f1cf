Namespace ServiceReference3
    
    ''' <summary>
    ''' Body of the request for orders the server has received.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://tempuri.org/")>  _
    Public Class SRequestServerReceiveRequestBody
        Inherits Object
        
        ''' <summary>
        ''' Order 0 puts sCid first in the body. Because EmitDefaultValue is false, a Nothing sCid
        ''' produces no element at all rather than an empty or nil one.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public sCid As String
        
        ''' <summary>
        ''' The serializer writes members by their Order values and reads them back expecting the
        ''' same sequence, so date1 always follows sCid on the wire.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public date1 As String
        
        ''' <summary>
        ''' Nothing in the class ties date2 to date1. A pair given in either order, or with one of
        ''' them left Nothing, is serialized exactly as given.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
        Public date2 As String
        
        ''' <summary>
        ''' status is the last member, at Order 3. When it is Nothing, only the earlier members that
        ''' are set are written.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=3)>  _
        Public status As String
        
        ''' <summary>
        ''' Leaves all four fields Nothing, so serializing a fresh instance yields an element with
        ''' no child elements.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Arguments are stored as given, without checks. The dates and status are plain strings,
        ''' so their format is whatever the service expects.
        ''' </summary>
        Public Sub New(ByVal sCid As String, ByVal date1 As String, ByVal date2 As String, ByVal status As String)
            MyBase.New
            ' Me. is needed on each of these assignments because every parameter shares its
            ' field's name. A bare sCid = sCid would assign the parameter to itself and leave the
            ' field Nothing.
            Me.sCid = sCid
            Me.date1 = date1
            Me.date2 = date2
            Me.status = status
        End Sub
    End Class
    
    ''' <summary>
    ''' Same as SRequestServerReceiveRequestBody with sHosNum added.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://tempuri.org/")>  _
    Public Class SRequestServerReceiveHospitalRequestBody
        Inherits Object
        
        ''' <summary>
        ''' sCid has Order 0 here as well, so it leads this body just as it leads
        ''' SRequestServerReceiveRequestBody.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public sCid As String
        
        ''' <summary>
        ''' With sHosNum at Order 1, date1, date2 and status move to 2 to 4 compared with
        ''' SRequestServerReceiveRequestBody.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public sHosNum As String
        
        ''' <summary>
        ''' date1 has Order 2, after sHosNum. When sHosNum is Nothing it is simply omitted, and
        ''' date1 becomes the second element written.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
        Public date1 As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=3)>  _
        Public date2 As String
        
        ''' <summary>
        ''' With all five members set, the written sequence is sCid, sHosNum, date1, date2, status.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=4)>  _
        Public status As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' The arguments follow member Order, so the second positional argument is sHosNum. A
        ''' four-argument call shaped for SRequestServerReceiveRequestBody does not compile here.
        ''' Because every argument is a String, values placed in the wrong slot still compile and
        ''' are sent in the wrong elements.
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
    ''' Keyed by hosNum instead of sCid. Its members and order match
    ''' HResultServerReceiveParseRequestBody, but the classes are separate, so a change to one is
    ''' not carried to the other.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://tempuri.org/")>  _
    Public Class HResultServerReceiveRequestBody
        Inherits Object
        
        ''' <summary>
        ''' hosNum holds Order 0, the position sCid has in the S bodies, so the two kinds of body
        ''' differ in their first element.
        ''' </summary>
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
        ''' No validation takes place: whatever strings are passed, Nothing included, are stored and
        ''' later serialized or omitted as they stand.
        ''' </summary>
        Public Sub New(ByVal hosNum As String, ByVal date1 As String, ByVal date2 As String, ByVal status As String)
            MyBase.New
            Me.hosNum = hosNum
            Me.date1 = date1
            Me.date2 = date2
            Me.status = status
        End Sub
    End Class
    
    ''' <summary>
    ''' This class has the same DataContract namespace and member layout as
    ''' HResultServerReceiveRequestBody, so equal field values give the same child elements from
    ''' either class.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://tempuri.org/")>  _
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
        
        Public Sub New(ByVal hosNum As String, ByVal date1 As String, ByVal date2 As String, ByVal status As String)
            MyBase.New
            Me.hosNum = hosNum
            Me.date1 = date1
            Me.date2 = date2
            Me.status = status
        End Sub
    End Class
    
End Namespace
