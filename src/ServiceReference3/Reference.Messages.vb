' Message contracts of the lab SOAP service (ServiceReference3): for each operation the request and response
' messages and their bodies, the shapes ELabLibServiceSoap and its client exchange.
Option Strict On
Option Explicit On

Namespace ServiceReference3
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class GetELabLibMasterRequest
        
        ''' <summary>
        ''' Only body member of this unwrapped contract. Because IsWrapped is false, no element
        ''' named after the class is written. The element named here, GetELabLibMaster in the
        ''' attribute's namespace, sits directly under the SOAP Body and acts as the operation's
        ''' wrapper. The wire name comes from Name, not from the field, so renaming the Body field
        ''' changes nothing on the wire, while editing Name or Namespace breaks the match with the
        ''' service. Like every class in this namespace, the type is stepped over by the debugger
        ''' and hidden from default IntelliSense lists.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetELabLibMaster", [Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Body As miteNo.ServiceReference3.GetELabLibMasterRequestBody
        
        ''' <summary>
        ''' Leaves Body as Nothing, so the caller must assign a body before sending, or the
        ''' GetELabLibMaster element carries no param.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Stores the reference it is given rather than a copy, so edits made to that body object
        ''' before the call is sent still reach the wire.
        ''' </summary>
        Public Sub New(ByVal Body As miteNo.ServiceReference3.GetELabLibMasterRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://tempuri.org/")>  _
    Partial Public Class GetELabLibMasterRequestBody
        
        ''' <summary>
        ''' No Name is set on the DataMember, so the field name itself becomes the child element
        ''' name. Renaming param renames the element, and the service would no longer find it.
        ''' EmitDefaultValue false drops the element entirely when param is Nothing, instead of
        ''' sending it marked nil.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public param As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' With a single DataMember there is no element order to get wrong. The multi-field bodies
        ''' further down are different.
        ''' </summary>
        Public Sub New(ByVal param As String)
            MyBase.New
            Me.param = param
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class GetELabLibMasterResponse
        
        ''' <summary>
        ''' The reply is matched by this element name and namespace. GetELabLibMasterResponse
        ''' follows the pattern, used by every response contract in this namespace, of the operation
        ''' name followed by Response.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetELabLibMasterResponse", [Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Body As miteNo.ServiceReference3.GetELabLibMasterResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As miteNo.ServiceReference3.GetELabLibMasterResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://tempuri.org/")>  _
    Partial Public Class GetELabLibMasterResponseBody
        
        ''' <summary>
        ''' A reply that omits this element leaves the field at Nothing. A service-side Nothing
        ''' looks the same under EmitDefaultValue false, so the two cases cannot be told apart here,
        ''' and callers should test for Nothing before using the text.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public GetELabLibMasterResult As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal GetELabLibMasterResult As String)
            MyBase.New
            Me.GetELabLibMasterResult = GetELabLibMasterResult
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class GetELabSMSDataParseRequest
        
        ''' <summary>
        ''' Element GetELabSMSDataParse. It carries one String exactly as GetELabLibMaster does, so
        ''' on the wire only the element names separate the two operations.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetELabSMSDataParse", [Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Body As miteNo.ServiceReference3.GetELabSMSDataParseRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Accepts any GetELabSMSDataParseRequestBody without a check. Passing Nothing simply
        ''' leaves Body unset, the same as the parameterless constructor.
        ''' </summary>
        Public Sub New(ByVal Body As miteNo.ServiceReference3.GetELabSMSDataParseRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://tempuri.org/")>  _
    Partial Public Class GetELabSMSDataParseRequestBody
        
        ''' <summary>
        ''' Order 0 makes param the first and only child of the GetELabSMSDataParse element. Any
        ''' member added later would need a higher Order to keep param in front.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public param As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal param As String)
            MyBase.New
            Me.param = param
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class GetELabSMSDataParseResponse
        
        ''' <summary>
        ''' The client reads the reply's GetELabSMSDataParseResponse element into this field. The
        ''' field's own name plays no part in that match.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetELabSMSDataParseResponse", [Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Body As miteNo.ServiceReference3.GetELabSMSDataParseResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As miteNo.ServiceReference3.GetELabSMSDataParseResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://tempuri.org/")>  _
    Partial Public Class GetELabSMSDataParseResponseBody
        
        ''' <summary>
        ''' EmitDefaultValue governs only how a writer treats Nothing. On reading, a missing
        ''' GetELabSMSDataParseResult element simply leaves the field at its default, Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public GetELabSMSDataParseResult As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal GetELabSMSDataParseResult As String)
            MyBase.New
            Me.GetELabSMSDataParseResult = GetELabSMSDataParseResult
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class GetELabLibMasterParseRequest
        
        ''' <summary>
        ''' Element GetELabLibMasterParse. It has the same one-String-in, one-String-out shape as
        ''' GetELabLibMaster. The separate set of types keeps each operation's element names fixed
        ''' by its own attributes.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetELabLibMasterParse", [Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Body As miteNo.ServiceReference3.GetELabLibMasterParseRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Wraps the given body without validating it. Nothing is accepted and leaves the request
        ''' without content.
        ''' </summary>
        Public Sub New(ByVal Body As miteNo.ServiceReference3.GetELabLibMasterParseRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://tempuri.org/")>  _
    Partial Public Class GetELabLibMasterParseRequestBody
        
        ''' <summary>
        ''' Identical on the wire to the param of GetELabLibMasterRequestBody: element param, Order
        ''' 0, omitted when Nothing. The two classes are still distinct types and cannot be swapped
        ''' for each other.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public param As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal param As String)
            MyBase.New
            Me.param = param
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class GetELabLibMasterParseResponse
        
        ''' <summary>
        ''' Bound to the GetELabLibMasterParseResponse element of the reply.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetELabLibMasterParseResponse", [Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Body As miteNo.ServiceReference3.GetELabLibMasterParseResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As miteNo.ServiceReference3.GetELabLibMasterParseResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://tempuri.org/")>  _
    Partial Public Class GetELabLibMasterParseResponseBody
        
        ''' <summary>
        ''' Because no Name is given, the element name is the field name,
        ''' GetELabLibMasterParseResult. Renaming the field would stop the reply's value from being
        ''' read into it.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public GetELabLibMasterParseResult As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal GetELabLibMasterParseResult As String)
            MyBase.New
            Me.GetELabLibMasterParseResult = GetELabLibMasterParseResult
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class GetELabLibMasterKeyParseRequest
        
        ''' <summary>
        ''' Element GetELabLibMasterKeyParse. Its body carries two strings, so unlike the
        ''' single-field requests above, the sequence of child elements matters.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetELabLibMasterKeyParse", [Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Body As miteNo.ServiceReference3.GetELabLibMasterKeyParseRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Takes the two-field body as a whole. Filling in param and bzcode is the job of
        ''' GetELabLibMasterKeyParseRequestBody.
        ''' </summary>
        Public Sub New(ByVal Body As miteNo.ServiceReference3.GetELabLibMasterKeyParseRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://tempuri.org/")>  _
    Partial Public Class GetELabLibMasterKeyParseRequestBody
        
        ''' <summary>
        ''' Order 0 places param first. The serializer writes members by Order rather than by
        ''' declaration order, so moving these field declarations around does not change the wire
        ''' sequence, but editing the Order values does.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public param As String
        
        ''' <summary>
        ''' bzcode is written second, after param. Each member is dropped on its own when Nothing,
        ''' so a body with only param set goes out with just the param element.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public bzcode As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' The argument order matches the Order values, param then bzcode. For example, New
        ''' GetELabLibMasterKeyParseRequestBody(x, y) puts x in param and y in bzcode. Both
        ''' arguments are String, so swapped arguments compile and only the service can notice.
        ''' </summary>
        Public Sub New(ByVal param As String, ByVal bzcode As String)
            MyBase.New
            Me.param = param
            Me.bzcode = bzcode
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class GetELabLibMasterKeyParseResponse
        
        ''' <summary>
        ''' Bound to the GetELabLibMasterKeyParseResponse element.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetELabLibMasterKeyParseResponse", [Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Body As miteNo.ServiceReference3.GetELabLibMasterKeyParseResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As miteNo.ServiceReference3.GetELabLibMasterKeyParseResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://tempuri.org/")>  _
    Partial Public Class GetELabLibMasterKeyParseResponseBody
        
        ''' <summary>
        ''' The single String the reply carries for this operation. It is Nothing if the element was
        ''' not present.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public GetELabLibMasterKeyParseResult As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal GetELabLibMasterKeyParseResult As String)
            MyBase.New
            Me.GetELabLibMasterKeyParseResult = GetELabLibMasterKeyParseResult
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class GetELabLibMasterPriorityKeyParseRequest
        
        ''' <summary>
        ''' Element GetELabLibMasterPriorityKeyParse. Its body has the KeyParse members with an
        ''' extra cid member placed in front of them.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetELabLibMasterPriorityKeyParse", [Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Body As miteNo.ServiceReference3.GetELabLibMasterPriorityKeyParseRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As miteNo.ServiceReference3.GetELabLibMasterPriorityKeyParseRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://tempuri.org/")>  _
    Partial Public Class GetELabLibMasterPriorityKeyParseRequestBody
        
        ''' <summary>
        ''' cid takes Order 0, which pushes param to Order 1 and bzcode to Order 2. So param is the
        ''' second child here but the first in GetELabLibMasterKeyParseRequestBody, and code that
        ''' maps one body onto the other by position must shift by one.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public cid As String
        
        ''' <summary>
        ''' Same element name as the param of the KeyParse body, but written second because of Order
        ''' 1.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public param As String
        
        ''' <summary>
        ''' bzcode, Order 2, is the last child. It is omitted when Nothing, and the elements before
        ''' it are still written.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
        Public bzcode As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Positional order cid, param, bzcode matches the Order values. For example, New
        ''' GetELabLibMasterPriorityKeyParseRequestBody("A", "B", "C") sends A as cid, B as param
        ''' and C as bzcode. All three are String, so a misordered call still compiles.
        ''' </summary>
        Public Sub New(ByVal cid As String, ByVal param As String, ByVal bzcode As String)
            MyBase.New
            Me.cid = cid
            Me.param = param
            Me.bzcode = bzcode
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class GetELabLibMasterPriorityKeyParseResponse
        
        ''' <summary>
        ''' Reply element GetELabLibMasterPriorityKeyParseResponse, read into Body.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetELabLibMasterPriorityKeyParseResponse", [Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Body As miteNo.ServiceReference3.GetELabLibMasterPriorityKeyParseResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As miteNo.ServiceReference3.GetELabLibMasterPriorityKeyParseResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://tempuri.org/")>  _
    Partial Public Class GetELabLibMasterPriorityKeyParseResponseBody
        
        ''' <summary>
        ''' Only member of the reply body. Callers reading it should allow for Nothing when the
        ''' service sends no value.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public GetELabLibMasterPriorityKeyParseResult As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal GetELabLibMasterPriorityKeyParseResult As String)
            MyBase.New
            Me.GetELabLibMasterPriorityKeyParseResult = GetELabLibMasterPriorityKeyParseResult
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class GetELabLibSubRequest
        
        ''' <summary>
        ''' Element GetELabLibSub. It carries a single param, like the master operations above.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetELabLibSub", [Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Body As miteNo.ServiceReference3.GetELabLibSubRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Sets Body to the caller's object. Later changes to that object are seen when the message
        ''' is written.
        ''' </summary>
        Public Sub New(ByVal Body As miteNo.ServiceReference3.GetELabLibSubRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://tempuri.org/")>  _
    Partial Public Class GetELabLibSubRequestBody
        
        ''' <summary>
        ''' Child element param, Order 0. When param is Nothing the GetELabLibSub element is written
        ''' with no children.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public param As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal param As String)
            MyBase.New
            Me.param = param
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class GetELabLibSubResponse
        
        ''' <summary>
        ''' Bound to the GetELabLibSubResponse element.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetELabLibSubResponse", [Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Body As miteNo.ServiceReference3.GetELabLibSubResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As miteNo.ServiceReference3.GetELabLibSubResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://tempuri.org/")>  _
    Partial Public Class GetELabLibSubResponseBody
        
        ''' <summary>
        ''' The result travels as text. Any structure inside it has to be interpreted by the caller,
        ''' since the contract types only carry the string.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public GetELabLibSubResult As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal GetELabLibSubResult As String)
            MyBase.New
            Me.GetELabLibSubResult = GetELabLibSubResult
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class GetELabLibSubParseRequest
        
        ''' <summary>
        ''' Element GetELabLibSubParse. Its shape matches GetELabLibSub, and only the element names
        ''' differ.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetELabLibSubParse", [Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Body As miteNo.ServiceReference3.GetELabLibSubParseRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As miteNo.ServiceReference3.GetELabLibSubParseRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://tempuri.org/")>  _
    Partial Public Class GetELabLibSubParseRequestBody
        
        ''' <summary>
        ''' Wire form identical to GetELabLibSubRequestBody's param: Order 0, element param, dropped
        ''' when Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public param As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal param As String)
            MyBase.New
            Me.param = param
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class GetELabLibSubParseResponse
        
        ''' <summary>
        ''' Reads the reply's GetELabLibSubParseResponse element.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetELabLibSubParseResponse", [Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Body As miteNo.ServiceReference3.GetELabLibSubParseResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As miteNo.ServiceReference3.GetELabLibSubParseResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://tempuri.org/")>  _
    Partial Public Class GetELabLibSubParseResponseBody
        
        ''' <summary>
        ''' A String result named after the operation plus Result. Editing the field name would
        ''' break reading it from the reply.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public GetELabLibSubParseResult As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal GetELabLibSubParseResult As String)
            MyBase.New
            Me.GetELabLibSubParseResult = GetELabLibSubParseResult
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class GetELabLibSubKeyParseRequest
        
        ''' <summary>
        ''' Element GetELabLibSubKeyParse. It has the same two-member body layout as
        ''' GetELabLibMasterKeyParse, under a different element name.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetELabLibSubKeyParse", [Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Body As miteNo.ServiceReference3.GetELabLibSubKeyParseRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As miteNo.ServiceReference3.GetELabLibSubKeyParseRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://tempuri.org/")>  _
    Partial Public Class GetELabLibSubKeyParseRequestBody
        
        ''' <summary>
        ''' param comes first with Order 0, as in the KeyParse body for the master operation.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public param As String
        
        ''' <summary>
        ''' bzcode follows at Order 1. It is left out of the message independently of param when
        ''' Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public bzcode As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Argument order is param then bzcode. Both are String, so the compiler cannot catch an
        ''' accidental swap.
        ''' </summary>
        Public Sub New(ByVal param As String, ByVal bzcode As String)
            MyBase.New
            Me.param = param
            Me.bzcode = bzcode
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class GetELabLibSubKeyParseResponse
        
        ''' <summary>
        ''' Bound to the GetELabLibSubKeyParseResponse element.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetELabLibSubKeyParseResponse", [Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Body As miteNo.ServiceReference3.GetELabLibSubKeyParseResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As miteNo.ServiceReference3.GetELabLibSubKeyParseResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://tempuri.org/")>  _
    Partial Public Class GetELabLibSubKeyParseResponseBody
        
        ''' <summary>
        ''' The result is Nothing when the reply's element is missing. Callers need that check
        ''' before string operations.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public GetELabLibSubKeyParseResult As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal GetELabLibSubKeyParseResult As String)
            MyBase.New
            Me.GetELabLibSubKeyParseResult = GetELabLibSubKeyParseResult
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class GetELabSpcLibRequest
        
        ''' <summary>
        ''' Element GetELabSpcLib. Its body class declares no data members, so once Body is set, the
        ''' element is written with no child elements and the call sends no values.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetELabSpcLib", [Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Body As miteNo.ServiceReference3.GetELabSpcLibRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As miteNo.ServiceReference3.GetELabSpcLibRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://tempuri.org/")>  _
    Partial Public Class GetELabSpcLibRequestBody
        
        ''' <summary>
        ''' Only a parameterless constructor exists because there is nothing to fill in. The
        ''' request's Body stays Nothing unless an instance of this class is assigned to it.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class GetELabSpcLibResponse
        
        ''' <summary>
        ''' Bound to the GetELabSpcLibResponse element. Even with an empty request, the reply brings
        ''' back a value.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetELabSpcLibResponse", [Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Body As miteNo.ServiceReference3.GetELabSpcLibResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Stores the given response body. Body remains Nothing if Nothing is passed.
        ''' </summary>
        Public Sub New(ByVal Body As miteNo.ServiceReference3.GetELabSpcLibResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://tempuri.org/")>  _
    Partial Public Class GetELabSpcLibResponseBody
        
        ''' <summary>
        ''' The only output of GetELabSpcLib. It reads as Nothing if the service omits it.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public GetELabSpcLibResult As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal GetELabSpcLibResult As String)
            MyBase.New
            Me.GetELabSpcLibResult = GetELabSpcLibResult
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class GetELabSpcLibParseRequest
        
        ''' <summary>
        ''' Element GetELabSpcLibParse. Like GetELabSpcLib, its request body has no members.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetELabSpcLibParse", [Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Body As miteNo.ServiceReference3.GetELabSpcLibParseRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As miteNo.ServiceReference3.GetELabSpcLibParseRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://tempuri.org/")>  _
    Partial Public Class GetELabSpcLibParseRequestBody
        
        ''' <summary>
        ''' No fields to set: the GetELabSpcLibParse element carries nothing but its own name once
        ''' Body holds an instance.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class GetELabSpcLibParseResponse
        
        ''' <summary>
        ''' Bound to the GetELabSpcLibParseResponse element.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetELabSpcLibParseResponse", [Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Body As miteNo.ServiceReference3.GetELabSpcLibParseResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As miteNo.ServiceReference3.GetELabSpcLibParseResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://tempuri.org/")>  _
    Partial Public Class GetELabSpcLibParseResponseBody
        
        ''' <summary>
        ''' A String result. Its element name GetELabSpcLibParseResult comes from the field name.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public GetELabSpcLibParseResult As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal GetELabSpcLibParseResult As String)
            MyBase.New
            Me.GetELabSpcLibParseResult = GetELabSpcLibParseResult
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class GetFtpRequest
        
        ''' <summary>
        ''' Element GetFtp, carrying one param in the same form as the library operations above.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetFtp", [Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Body As miteNo.ServiceReference3.GetFtpRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Wraps an existing GetFtpRequestBody. The request and its body are separate objects, so
        ''' the body can be built first and attached afterwards.
        ''' </summary>
        Public Sub New(ByVal Body As miteNo.ServiceReference3.GetFtpRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://tempuri.org/")>  _
    Partial Public Class GetFtpRequestBody
        
        ''' <summary>
        ''' param, Order 0. The element is omitted when the value is Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public param As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal param As String)
            MyBase.New
            Me.param = param
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class GetFtpResponse
        
        ''' <summary>
        ''' Reply element GetFtpResponse, matched by name and namespace.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetFtpResponse", [Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Body As miteNo.ServiceReference3.GetFtpResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As miteNo.ServiceReference3.GetFtpResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://tempuri.org/")>  _
    Partial Public Class GetFtpResponseBody
        
        ''' <summary>
        ''' Text result. Nothing means the reply did not include the element, or the service sent no
        ''' value.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public GetFtpResult As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal GetFtpResult As String)
            MyBase.New
            Me.GetFtpResult = GetFtpResult
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class GetFtpParseRequest
        
        ''' <summary>
        ''' Element GetFtpParse. Its body mirrors GetFtpRequestBody exactly, and only the element
        ''' names differ.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetFtpParse", [Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Body As miteNo.ServiceReference3.GetFtpParseRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As miteNo.ServiceReference3.GetFtpParseRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://tempuri.org/")>  _
    Partial Public Class GetFtpParseRequestBody
        
        ''' <summary>
        ''' Same wire form as GetFtpRequestBody's param. Code feeding both operations can share the
        ''' value, but not the body object, since the types differ.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public param As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal param As String)
            MyBase.New
            Me.param = param
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class GetFtpParseResponse
        
        ''' <summary>
        ''' Bound to the GetFtpParseResponse element.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetFtpParseResponse", [Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Body As miteNo.ServiceReference3.GetFtpParseResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As miteNo.ServiceReference3.GetFtpParseResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://tempuri.org/")>  _
    Partial Public Class GetFtpParseResponseBody
        
        ''' <summary>
        ''' String result of GetFtpParse. It is Nothing when absent.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public GetFtpParseResult As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal GetFtpParseResult As String)
            MyBase.New
            Me.GetFtpParseResult = GetFtpParseResult
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class GetAuthRequest
        
        ''' <summary>
        ''' Element GetAuth. Unlike the param-based requests, its body carries two separately named
        ''' values, id and password.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetAuth", [Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Body As miteNo.ServiceReference3.GetAuthRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Takes the finished two-field body. Building it through the GetAuthRequestBody
        ''' constructor keeps the argument order tied to the Order values.
        ''' </summary>
        Public Sub New(ByVal Body As miteNo.ServiceReference3.GetAuthRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://tempuri.org/")>  _
    Partial Public Class GetAuthRequestBody
        
        ''' <summary>
        ''' id, Order 0, is the first child. Its element name is id because no Name is set.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public id As String
        
        ''' <summary>
        ''' password, Order 1, is written after id. It is dropped from the message when Nothing, so
        ''' a caller that leaves it unset sends only the id element.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public password As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Arguments come in Order sequence, id then password. Both are String, so a swapped call
        ''' compiles and sends each value under the other's element name.
        ''' </summary>
        Public Sub New(ByVal id As String, ByVal password As String)
            MyBase.New
            Me.id = id
            Me.password = password
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class GetAuthResponse
        
        ''' <summary>
        ''' Bound to the GetAuthResponse element.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetAuthResponse", [Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Body As miteNo.ServiceReference3.GetAuthResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As miteNo.ServiceReference3.GetAuthResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://tempuri.org/")>  _
    Partial Public Class GetAuthResponseBody
        
        ''' <summary>
        ''' Returned as a String. How the service encodes the outcome in it is not fixed by these
        ''' types.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public GetAuthResult As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal GetAuthResult As String)
            MyBase.New
            Me.GetAuthResult = GetAuthResult
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class GetLastONORequest
        
        ''' <summary>
        ''' Element GetLastONO. The body type it holds is GetLastONORequestBody, and whatever that
        ''' type declares becomes the children of this element.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetLastONO", [Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Body As miteNo.ServiceReference3.GetLastONORequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Stores the caller's GetLastONORequestBody instance as Body.
        ''' </summary>
        Public Sub New(ByVal Body As miteNo.ServiceReference3.GetLastONORequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class GetLastONOResponse
        
        ''' <summary>
        ''' Bound to the GetLastONOResponse element.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetLastONOResponse", [Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Body As miteNo.ServiceReference3.GetLastONOResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As miteNo.ServiceReference3.GetLastONOResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://tempuri.org/")>  _
    Partial Public Class GetLastONOResponseBody
        
        ''' <summary>
        ''' String result. It is Nothing if the reply leaves it out.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public GetLastONOResult As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal GetLastONOResult As String)
            MyBase.New
            Me.GetLastONOResult = GetLastONOResult
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class GetLastONOParseRequest
        
        ''' <summary>
        ''' Element GetLastONOParse. Unlike GetLastONO, its body here declares a single input
        ''' member.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetLastONOParse", [Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Body As miteNo.ServiceReference3.GetLastONOParseRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As miteNo.ServiceReference3.GetLastONOParseRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://tempuri.org/")>  _
    Partial Public Class GetLastONOParseRequestBody
        
        ''' <summary>
        ''' The member is named strData rather than param, so the child element under
        ''' GetLastONOParse is strData. Code copying values between request bodies must not assume
        ''' the param name.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public strData As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Sets strData. Passing Nothing leaves the GetLastONOParse element without children.
        ''' </summary>
        Public Sub New(ByVal strData As String)
            MyBase.New
            Me.strData = strData
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class GetLastONOParseResponse
        
        ''' <summary>
        ''' Reply element GetLastONOParseResponse.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetLastONOParseResponse", [Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Body As miteNo.ServiceReference3.GetLastONOParseResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As miteNo.ServiceReference3.GetLastONOParseResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://tempuri.org/")>  _
    Partial Public Class GetLastONOParseResponseBody
        
        ''' <summary>
        ''' String result of GetLastONOParse. The field name doubles as the element name.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public GetLastONOParseResult As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal GetLastONOParseResult As String)
            MyBase.New
            Me.GetLastONOParseResult = GetLastONOParseResult
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class GetLastLibDateRequest
        
        ''' <summary>
        ''' Element GetLastLibDate. Its body class has no members, so the request carries no values.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetLastLibDate", [Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Body As miteNo.ServiceReference3.GetLastLibDateRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As miteNo.ServiceReference3.GetLastLibDateRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://tempuri.org/")>  _
    Partial Public Class GetLastLibDateRequestBody
        
        ''' <summary>
        ''' Nothing to set, so there is only this constructor. Assign an instance to the request's
        ''' Body to fill the element.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class GetLastLibDateResponse
        
        ''' <summary>
        ''' Bound to the GetLastLibDateResponse element.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetLastLibDateResponse", [Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Body As miteNo.ServiceReference3.GetLastLibDateResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As miteNo.ServiceReference3.GetLastLibDateResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://tempuri.org/")>  _
    Partial Public Class GetLastLibDateResponseBody
        
        ''' <summary>
        ''' The value comes back as a String, not a date type, so any date parsing, and the culture
        ''' it assumes, is up to the caller.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public GetLastLibDateResult As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal GetLastLibDateResult As String)
            MyBase.New
            Me.GetLastLibDateResult = GetLastLibDateResult
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class HRequestServerSendRequest
        
        ''' <summary>
        ''' Element HRequestServerSend. Its reply carries an Integer rather than a String, unlike
        ''' every operation above it.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="HRequestServerSend", [Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Body As miteNo.ServiceReference3.HRequestServerSendRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Wraps a body holding requestXml, the sole input of this operation.
        ''' </summary>
        Public Sub New(ByVal Body As miteNo.ServiceReference3.HRequestServerSendRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://tempuri.org/")>  _
    Partial Public Class HRequestServerSendRequestBody
        
        ''' <summary>
        ''' requestXml is a String, so any XML placed in it is escaped as text inside the element
        ''' rather than written as child elements. The service receives it as one string value.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public requestXml As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal requestXml As String)
            MyBase.New
            Me.requestXml = requestXml
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class HRequestServerSendResponse
        
        ''' <summary>
        ''' Bound to the HRequestServerSendResponse element.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="HRequestServerSendResponse", [Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Body As miteNo.ServiceReference3.HRequestServerSendResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As miteNo.ServiceReference3.HRequestServerSendResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://tempuri.org/")>  _
    Partial Public Class HRequestServerSendResponseBody
        
        ''' <summary>
        ''' An Integer with EmitDefaultValue false: a result of 0 is not written, and a missing
        ''' element also reads back as 0. For example, a service result of 0 produces no element and
        ''' 0 here, and a result of 5 is written and reads as 5, so 0 and absent cannot be told
        ''' apart.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public HRequestServerSendResult As Integer
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Sets the Integer result. The parameterless constructor leaves it at 0.
        ''' </summary>
        Public Sub New(ByVal HRequestServerSendResult As Integer)
            MyBase.New
            Me.HRequestServerSendResult = HRequestServerSendResult
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class HRequestServerSendParseRequest
        
        ''' <summary>
        ''' Element HRequestServerSendParse. Its input is named requestStr, not requestXml, and its
        ''' reply is a String rather than the Integer returned by HRequestServerSend.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="HRequestServerSendParse", [Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Body As miteNo.ServiceReference3.HRequestServerSendParseRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As miteNo.ServiceReference3.HRequestServerSendParseRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://tempuri.org/")>  _
    Partial Public Class HRequestServerSendParseRequestBody
        
        ''' <summary>
        ''' requestStr is the only child, Order 0, and is omitted when Nothing. The element name
        ''' requestStr follows the field name, so it differs from the requestXml element of the
        ''' non-parse request.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public requestStr As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal requestStr As String)
            MyBase.New
            Me.requestStr = requestStr
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class HRequestServerSendParseResponse
        
        ''' <summary>
        ''' Reply element HRequestServerSendParseResponse.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="HRequestServerSendParseResponse", [Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Body As miteNo.ServiceReference3.HRequestServerSendParseResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As miteNo.ServiceReference3.HRequestServerSendParseResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://tempuri.org/")>  _
    Partial Public Class HRequestServerSendParseResponseBody
        
        ''' <summary>
        ''' A String, unlike the Integer result of HRequestServerSend, so a missing value shows up
        ''' as Nothing rather than 0.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public HRequestServerSendParseResult As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal HRequestServerSendParseResult As String)
            MyBase.New
            Me.HRequestServerSendParseResult = HRequestServerSendParseResult
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class HRequestCancelRequest
        
        ''' <summary>
        ''' Element HRequestCancel. The body type it wraps is HRequestCancelRequestBody.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="HRequestCancel", [Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Body As miteNo.ServiceReference3.HRequestCancelRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Holds the caller's HRequestCancelRequestBody as given.
        ''' </summary>
        Public Sub New(ByVal Body As miteNo.ServiceReference3.HRequestCancelRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class HRequestCancelResponse
        
        ''' <summary>
        ''' Bound to the HRequestCancelResponse element.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="HRequestCancelResponse", [Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Body As miteNo.ServiceReference3.HRequestCancelResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As miteNo.ServiceReference3.HRequestCancelResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://tempuri.org/")>  _
    Partial Public Class HRequestCancelResponseBody
        
        ''' <summary>
        ''' Integer result, omitted by a writer when 0 under EmitDefaultValue false. A reply without
        ''' the element therefore reads back as 0.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public HRequestCancelResult As Integer
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Sets the result. The parameterless constructor leaves the default 0.
        ''' </summary>
        Public Sub New(ByVal HRequestCancelResult As Integer)
            MyBase.New
            Me.HRequestCancelResult = HRequestCancelResult
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class HRequestCancelParseRequest
        
        ''' <summary>
        ''' Element HRequestCancelParse. Its body holds one strData member, matching the
        ''' GetLastONOParse body's layout.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="HRequestCancelParse", [Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Body As miteNo.ServiceReference3.HRequestCancelParseRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As miteNo.ServiceReference3.HRequestCancelParseRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://tempuri.org/")>  _
    Partial Public Class HRequestCancelParseRequestBody
        
        ''' <summary>
        ''' strData, Order 0, is the element under HRequestCancelParse. It is dropped when Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public strData As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Fills strData. No other member exists, so this is the whole request payload.
        ''' </summary>
        Public Sub New(ByVal strData As String)
            MyBase.New
            Me.strData = strData
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class HRequestCancelParseResponse
        
        ''' <summary>
        ''' Reply element HRequestCancelParseResponse.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="HRequestCancelParseResponse", [Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Body As miteNo.ServiceReference3.HRequestCancelParseResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As miteNo.ServiceReference3.HRequestCancelParseResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://tempuri.org/")>  _
    Partial Public Class HRequestCancelParseResponseBody
        
        ''' <summary>
        ''' String result, whereas HRequestCancel's result is Integer. Nothing marks a missing value
        ''' here.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public HRequestCancelParseResult As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal HRequestCancelParseResult As String)
            MyBase.New
            Me.HRequestCancelParseResult = HRequestCancelParseResult
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class SRequestCancelServerReceiveRequest
        
        ''' <summary>
        ''' Element SRequestCancelServerReceive. Its body carries three strings in a fixed order.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="SRequestCancelServerReceive", [Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Body As miteNo.ServiceReference3.SRequestCancelServerReceiveRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Wraps the three-field body. Building it through its own constructor keeps the values in
        ''' Order sequence.
        ''' </summary>
        Public Sub New(ByVal Body As miteNo.ServiceReference3.SRequestCancelServerReceiveRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://tempuri.org/")>  _
    Partial Public Class SRequestCancelServerReceiveRequestBody
        
        ''' <summary>
        ''' sCid is written first with Order 0. The element name is sCid exactly, with its
        ''' capitalization, because the field name is used.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public sCid As String
        
        ''' <summary>
        ''' date1 is the second child, Order 1. As a String, it is sent exactly as the caller
        ''' formats it, with no date conversion by the serializer.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public date1 As String
        
        ''' <summary>
        ''' date2 is the third child, Order 2. It is omitted if Nothing, and sCid and date1 are
        ''' still sent.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
        Public date2 As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Arguments follow Order: sCid, date1, date2. For example, New
        ''' SRequestCancelServerReceiveRequestBody(c, d1, d2) sends c as sCid, d1 as date1 and d2 as
        ''' date2. Mixing up the two dates compiles without complaint.
        ''' </summary>
        Public Sub New(ByVal sCid As String, ByVal date1 As String, ByVal date2 As String)
            MyBase.New
            Me.sCid = sCid
            Me.date1 = date1
            Me.date2 = date2
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class SRequestCancelServerReceiveResponse
        
        ''' <summary>
        ''' Bound to the SRequestCancelServerReceiveResponse element.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="SRequestCancelServerReceiveResponse", [Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Body As miteNo.ServiceReference3.SRequestCancelServerReceiveResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As miteNo.ServiceReference3.SRequestCancelServerReceiveResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://tempuri.org/")>  _
    Partial Public Class SRequestCancelServerReceiveResponseBody
        
        ''' <summary>
        ''' String result. It is Nothing when the reply carries no such element.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public SRequestCancelServerReceiveResult As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal SRequestCancelServerReceiveResult As String)
            MyBase.New
            Me.SRequestCancelServerReceiveResult = SRequestCancelServerReceiveResult
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class SRequestServerReceiveRequest
        
        ''' <summary>
        ''' Element SRequestServerReceive, holding an SRequestServerReceiveRequestBody.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="SRequestServerReceive", [Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Body As miteNo.ServiceReference3.SRequestServerReceiveRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Stores the given body for sending.
        ''' </summary>
        Public Sub New(ByVal Body As miteNo.ServiceReference3.SRequestServerReceiveRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class SRequestServerReceiveResponse
        
        ''' <summary>
        ''' Reply element SRequestServerReceiveResponse.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="SRequestServerReceiveResponse", [Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Body As miteNo.ServiceReference3.SRequestServerReceiveResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As miteNo.ServiceReference3.SRequestServerReceiveResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://tempuri.org/")>  _
    Partial Public Class SRequestServerReceiveResponseBody
        
        ''' <summary>
        ''' The reply's String value, read from the SRequestServerReceiveResult element.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public SRequestServerReceiveResult As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal SRequestServerReceiveResult As String)
            MyBase.New
            Me.SRequestServerReceiveResult = SRequestServerReceiveResult
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class SRequestServerReceiveHospitalRequest
        
        ''' <summary>
        ''' Element SRequestServerReceiveHospital, holding an
        ''' SRequestServerReceiveHospitalRequestBody.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="SRequestServerReceiveHospital", [Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Body As miteNo.ServiceReference3.SRequestServerReceiveHospitalRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Stores the caller's body. Body is not checked for Nothing.
        ''' </summary>
        Public Sub New(ByVal Body As miteNo.ServiceReference3.SRequestServerReceiveHospitalRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class SRequestServerReceiveHospitalResponse
        
        ''' <summary>
        ''' Bound to the SRequestServerReceiveHospitalResponse element.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="SRequestServerReceiveHospitalResponse", [Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Body As miteNo.ServiceReference3.SRequestServerReceiveHospitalResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As miteNo.ServiceReference3.SRequestServerReceiveHospitalResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://tempuri.org/")>  _
    Partial Public Class SRequestServerReceiveHospitalResponseBody
        
        ''' <summary>
        ''' String result of this operation. Test for Nothing before use.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public SRequestServerReceiveHospitalResult As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal SRequestServerReceiveHospitalResult As String)
            MyBase.New
            Me.SRequestServerReceiveHospitalResult = SRequestServerReceiveHospitalResult
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class HResultServerReceiveRequest
        
        ''' <summary>
        ''' Element HResultServerReceive, holding an HResultServerReceiveRequestBody.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="HResultServerReceive", [Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Body As miteNo.ServiceReference3.HResultServerReceiveRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Attaches the body object by reference.
        ''' </summary>
        Public Sub New(ByVal Body As miteNo.ServiceReference3.HResultServerReceiveRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class HResultServerReceiveResponse
        
        ''' <summary>
        ''' Reply element HResultServerReceiveResponse.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="HResultServerReceiveResponse", [Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Body As miteNo.ServiceReference3.HResultServerReceiveResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As miteNo.ServiceReference3.HResultServerReceiveResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://tempuri.org/")>  _
    Partial Public Class HResultServerReceiveResponseBody
        
        ''' <summary>
        ''' A missing element in the reply leaves this String at Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public HResultServerReceiveResult As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal HResultServerReceiveResult As String)
            MyBase.New
            Me.HResultServerReceiveResult = HResultServerReceiveResult
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class HResultServerReceiveParseRequest
        
        ''' <summary>
        ''' Element HResultServerReceiveParse, holding an HResultServerReceiveParseRequestBody.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="HResultServerReceiveParse", [Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Body As miteNo.ServiceReference3.HResultServerReceiveParseRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Stores the given body as the request's only member.
        ''' </summary>
        Public Sub New(ByVal Body As miteNo.ServiceReference3.HResultServerReceiveParseRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class HResultServerReceiveParseResponse
        
        ''' <summary>
        ''' Bound to the HResultServerReceiveParseResponse element.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="HResultServerReceiveParseResponse", [Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Body As miteNo.ServiceReference3.HResultServerReceiveParseResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As miteNo.ServiceReference3.HResultServerReceiveParseResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://tempuri.org/")>  _
    Partial Public Class HResultServerReceiveParseResponseBody
        
        ''' <summary>
        ''' String result. Its element name is taken from the field name.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public HResultServerReceiveParseResult As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal HResultServerReceiveParseResult As String)
            MyBase.New
            Me.HResultServerReceiveParseResult = HResultServerReceiveParseResult
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class HResultServerReceivePatientRequest
        
        ''' <summary>
        ''' Element HResultServerReceivePatient. Its body carries three strings: hosNum, Cno and
        ''' Wno.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="HResultServerReceivePatient", [Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Body As miteNo.ServiceReference3.HResultServerReceivePatientRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Wraps the three-field patient body.
        ''' </summary>
        Public Sub New(ByVal Body As miteNo.ServiceReference3.HResultServerReceivePatientRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://tempuri.org/")>  _
    Partial Public Class HResultServerReceivePatientRequestBody
        
        ''' <summary>
        ''' hosNum, Order 0, is the first child element.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public hosNum As String
        
        ''' <summary>
        ''' Cno is the second child, Order 1. The element keeps the capital C, since element names
        ''' are case-sensitive and come from the field name.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public Cno As String
        
        ''' <summary>
        ''' Wno is the third child, Order 2. Each of the three members is left out on its own when
        ''' Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
        Public Wno As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Argument order hosNum, Cno, Wno matches Order 0, 1, 2. For example, New
        ''' HResultServerReceivePatientRequestBody(h, c, w) writes h, c and w in that order. All are
        ''' String, so swapped arguments are not caught at compile time.
        ''' </summary>
        Public Sub New(ByVal hosNum As String, ByVal Cno As String, ByVal Wno As String)
            MyBase.New
            Me.hosNum = hosNum
            Me.Cno = Cno
            Me.Wno = Wno
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class HResultServerReceivePatientResponse
        
        ''' <summary>
        ''' Bound to the HResultServerReceivePatientResponse element.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="HResultServerReceivePatientResponse", [Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Body As miteNo.ServiceReference3.HResultServerReceivePatientResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As miteNo.ServiceReference3.HResultServerReceivePatientResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://tempuri.org/")>  _
    Partial Public Class HResultServerReceivePatientResponseBody
        
        ''' <summary>
        ''' String result. It is Nothing when absent from the reply.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public HResultServerReceivePatientResult As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal HResultServerReceivePatientResult As String)
            MyBase.New
            Me.HResultServerReceivePatientResult = HResultServerReceivePatientResult
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class HResultServerReceivePatientParseRequest
        
        ''' <summary>
        ''' Element HResultServerReceivePatientParse. Its body has the same three members and Order
        ''' values as HResultServerReceivePatientRequestBody.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="HResultServerReceivePatientParse", [Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Body As miteNo.ServiceReference3.HResultServerReceivePatientParseRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As miteNo.ServiceReference3.HResultServerReceivePatientParseRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://tempuri.org/")>  _
    Partial Public Class HResultServerReceivePatientParseRequestBody
        
        ''' <summary>
        ''' hosNum at Order 0, the same element name and position as in the non-parse patient body.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public hosNum As String
        
        ''' <summary>
        ''' Cno at Order 1.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public Cno As String
        
        ''' <summary>
        ''' Wno at Order 2, the last child. It is omitted when Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
        Public Wno As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Same argument order as the non-parse patient body, so identical argument lists produce
        ''' identical child elements under the two operation elements.
        ''' </summary>
        Public Sub New(ByVal hosNum As String, ByVal Cno As String, ByVal Wno As String)
            MyBase.New
            Me.hosNum = hosNum
            Me.Cno = Cno
            Me.Wno = Wno
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class HResultServerReceivePatientParseResponse
        
        ''' <summary>
        ''' Reply element HResultServerReceivePatientParseResponse.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="HResultServerReceivePatientParseResponse", [Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Body As miteNo.ServiceReference3.HResultServerReceivePatientParseResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As miteNo.ServiceReference3.HResultServerReceivePatientParseResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://tempuri.org/")>  _
    Partial Public Class HResultServerReceivePatientParseResponseBody
        
        ''' <summary>
        ''' String result of the parse variant. It is Nothing if not present.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public HResultServerReceivePatientParseResult As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal HResultServerReceivePatientParseResult As String)
            MyBase.New
            Me.HResultServerReceivePatientParseResult = HResultServerReceivePatientParseResult
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class HResultServerUpdateRequest
        
        ''' <summary>
        ''' Element HResultServerUpdate. It pairs a requestXml input with an Integer result, like
        ''' HRequestServerSend.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="HResultServerUpdate", [Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Body As miteNo.ServiceReference3.HResultServerUpdateRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Wraps the body holding requestXml.
        ''' </summary>
        Public Sub New(ByVal Body As miteNo.ServiceReference3.HResultServerUpdateRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://tempuri.org/")>  _
    Partial Public Class HResultServerUpdateRequestBody
        
        ''' <summary>
        ''' requestXml is sent as one escaped text value inside its element. Any markup in it is not
        ''' parsed by the serializer.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public requestXml As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal requestXml As String)
            MyBase.New
            Me.requestXml = requestXml
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class HResultServerUpdateResponse
        
        ''' <summary>
        ''' Bound to the HResultServerUpdateResponse element.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="HResultServerUpdateResponse", [Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Body As miteNo.ServiceReference3.HResultServerUpdateResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As miteNo.ServiceReference3.HResultServerUpdateResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://tempuri.org/")>  _
    Partial Public Class HResultServerUpdateResponseBody
        
        ''' <summary>
        ''' Integer with EmitDefaultValue false. For example, a service result of 0 is not written
        ''' and reads here as 0, the same as a reply missing the element, while a result of 2 is
        ''' written and read as 2.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public HResultServerUpdateResult As Integer
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Sets the Integer result. The parameterless constructor leaves it at 0.
        ''' </summary>
        Public Sub New(ByVal HResultServerUpdateResult As Integer)
            MyBase.New
            Me.HResultServerUpdateResult = HResultServerUpdateResult
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class HResultServerUpdateParseRequest
        
        ''' <summary>
        ''' Element HResultServerUpdateParse. Its input is requestStr and its output a String,
        ''' matching the other parse variants of the requestXml operations.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="HResultServerUpdateParse", [Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Body As miteNo.ServiceReference3.HResultServerUpdateParseRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As miteNo.ServiceReference3.HResultServerUpdateParseRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://tempuri.org/")>  _
    Partial Public Class HResultServerUpdateParseRequestBody
        
        ''' <summary>
        ''' requestStr, Order 0, is the only child element. It is omitted when Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public requestStr As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal requestStr As String)
            MyBase.New
            Me.requestStr = requestStr
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class HResultServerUpdateParseResponse
        
        ''' <summary>
        ''' Reply element HResultServerUpdateParseResponse.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="HResultServerUpdateParseResponse", [Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Body As miteNo.ServiceReference3.HResultServerUpdateParseResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As miteNo.ServiceReference3.HResultServerUpdateParseResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://tempuri.org/")>  _
    Partial Public Class HResultServerUpdateParseResponseBody
        
        ''' <summary>
        ''' String result. Unlike the Integer result of HResultServerUpdate, an absent value reads
        ''' as Nothing rather than 0.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public HResultServerUpdateParseResult As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal HResultServerUpdateParseResult As String)
            MyBase.New
            Me.HResultServerUpdateParseResult = HResultServerUpdateParseResult
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class SResultServerSendRequest
        
        ''' <summary>
        ''' Element SResultServerSend. Its input field is named resultXml and its reply is an
        ''' Integer.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="SResultServerSend", [Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Body As miteNo.ServiceReference3.SResultServerSendRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Stores the resultXml body as Body.
        ''' </summary>
        Public Sub New(ByVal Body As miteNo.ServiceReference3.SResultServerSendRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://tempuri.org/")>  _
    Partial Public Class SResultServerSendRequestBody
        
        ''' <summary>
        ''' resultXml, Order 0. As a String, any XML text in it is escaped when written rather than
        ''' embedded as elements.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public resultXml As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal resultXml As String)
            MyBase.New
            Me.resultXml = resultXml
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class SResultServerSendResponse
        
        ''' <summary>
        ''' Bound to the SResultServerSendResponse element.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="SResultServerSendResponse", [Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Body As miteNo.ServiceReference3.SResultServerSendResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As miteNo.ServiceReference3.SResultServerSendResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://tempuri.org/")>  _
    Partial Public Class SResultServerSendResponseBody
        
        ''' <summary>
        ''' Integer result. A 0 is not emitted by a writer using these settings, and absence reads
        ''' back as 0.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public SResultServerSendResult As Integer
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Sets the result directly. Without it the field stays 0.
        ''' </summary>
        Public Sub New(ByVal SResultServerSendResult As Integer)
            MyBase.New
            Me.SResultServerSendResult = SResultServerSendResult
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class HLabLibMapServerSendRequest
        
        ''' <summary>
        ''' Element HLabLibMapServerSend, with a requestXml input and an Integer result.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="HLabLibMapServerSend", [Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Body As miteNo.ServiceReference3.HLabLibMapServerSendRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Wraps the requestXml body.
        ''' </summary>
        Public Sub New(ByVal Body As miteNo.ServiceReference3.HLabLibMapServerSendRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://tempuri.org/")>  _
    Partial Public Class HLabLibMapServerSendRequestBody
        
        ''' <summary>
        ''' requestXml, the sole child. It is dropped when Nothing, leaving the HLabLibMapServerSend
        ''' element empty.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public requestXml As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal requestXml As String)
            MyBase.New
            Me.requestXml = requestXml
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class HLabLibMapServerSendResponse
        
        ''' <summary>
        ''' Reply element HLabLibMapServerSendResponse.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="HLabLibMapServerSendResponse", [Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Body As miteNo.ServiceReference3.HLabLibMapServerSendResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As miteNo.ServiceReference3.HLabLibMapServerSendResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://tempuri.org/")>  _
    Partial Public Class HLabLibMapServerSendResponseBody
        
        ''' <summary>
        ''' Integer under EmitDefaultValue false. For example, a result of 0 leaves no element and
        ''' reads as 0, while a result of 7 is written and reads as 7.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public HLabLibMapServerSendResult As Integer
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Assigns the Integer result. It defaults to 0 without this constructor.
        ''' </summary>
        Public Sub New(ByVal HLabLibMapServerSendResult As Integer)
            MyBase.New
            Me.HLabLibMapServerSendResult = HLabLibMapServerSendResult
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class HLabLibMapServerSendParseRequest
        
        ''' <summary>
        ''' Element HLabLibMapServerSendParse. It takes requestStr and returns a String, like the
        ''' other parse variants.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="HLabLibMapServerSendParse", [Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Body As miteNo.ServiceReference3.HLabLibMapServerSendParseRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As miteNo.ServiceReference3.HLabLibMapServerSendParseRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://tempuri.org/")>  _
    Partial Public Class HLabLibMapServerSendParseRequestBody
        
        ''' <summary>
        ''' requestStr, Order 0. Its element name differs from the requestXml of
        ''' HLabLibMapServerSendRequestBody, so the two bodies are not wire-compatible.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public requestStr As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal requestStr As String)
            MyBase.New
            Me.requestStr = requestStr
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class HLabLibMapServerSendParseResponse
        
        ''' <summary>
        ''' Bound to the HLabLibMapServerSendParseResponse element.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="HLabLibMapServerSendParseResponse", [Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Body As miteNo.ServiceReference3.HLabLibMapServerSendParseResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As miteNo.ServiceReference3.HLabLibMapServerSendParseResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://tempuri.org/")>  _
    Partial Public Class HLabLibMapServerSendParseResponseBody
        
        ''' <summary>
        ''' String result. It is Nothing when the reply omits it.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public HLabLibMapServerSendParseResult As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal HLabLibMapServerSendParseResult As String)
            MyBase.New
            Me.HLabLibMapServerSendParseResult = HLabLibMapServerSendParseResult
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class SLabLibMapServerReceiveRequest
        
        ''' <summary>
        ''' Element SLabLibMapServerReceive. Its body carries a single sCid.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="SLabLibMapServerReceive", [Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Body As miteNo.ServiceReference3.SLabLibMapServerReceiveRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Stores the given body holding sCid.
        ''' </summary>
        Public Sub New(ByVal Body As miteNo.ServiceReference3.SLabLibMapServerReceiveRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://tempuri.org/")>  _
    Partial Public Class SLabLibMapServerReceiveRequestBody
        
        ''' <summary>
        ''' sCid, Order 0, is the only child element. It has the same element name as the first
        ''' member of SRequestCancelServerReceiveRequestBody, but stands alone here.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public sCid As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Sets sCid. Nothing leaves the SLabLibMapServerReceive element empty.
        ''' </summary>
        Public Sub New(ByVal sCid As String)
            MyBase.New
            Me.sCid = sCid
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class SLabLibMapServerReceiveResponse
        
        ''' <summary>
        ''' Reply element SLabLibMapServerReceiveResponse.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="SLabLibMapServerReceiveResponse", [Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Body As miteNo.ServiceReference3.SLabLibMapServerReceiveResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As miteNo.ServiceReference3.SLabLibMapServerReceiveResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://tempuri.org/")>  _
    Partial Public Class SLabLibMapServerReceiveResponseBody
        
        ''' <summary>
        ''' String result. It is Nothing if the element is not present.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public SLabLibMapServerReceiveResult As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal SLabLibMapServerReceiveResult As String)
            MyBase.New
            Me.SLabLibMapServerReceiveResult = SLabLibMapServerReceiveResult
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class SLabLibMapServerSendRequest
        
        ''' <summary>
        ''' Element SLabLibMapServerSend. It takes resultXml and returns an Integer.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="SLabLibMapServerSend", [Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Body As miteNo.ServiceReference3.SLabLibMapServerSendRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Wraps the body holding resultXml.
        ''' </summary>
        Public Sub New(ByVal Body As miteNo.ServiceReference3.SLabLibMapServerSendRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://tempuri.org/")>  _
    Partial Public Class SLabLibMapServerSendRequestBody
        
        ''' <summary>
        ''' resultXml, Order 0. Its text is escaped inside the element when written.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public resultXml As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal resultXml As String)
            MyBase.New
            Me.resultXml = resultXml
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class SLabLibMapServerSendResponse
        
        ''' <summary>
        ''' Bound to the SLabLibMapServerSendResponse element.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="SLabLibMapServerSendResponse", [Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Body As miteNo.ServiceReference3.SLabLibMapServerSendResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As miteNo.ServiceReference3.SLabLibMapServerSendResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://tempuri.org/")>  _
    Partial Public Class SLabLibMapServerSendResponseBody
        
        ''' <summary>
        ''' Integer result. 0 is omitted by a writer with EmitDefaultValue false, and a missing
        ''' element gives 0 here.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public SLabLibMapServerSendResult As Integer
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Sets the Integer result. It defaults to 0 otherwise.
        ''' </summary>
        Public Sub New(ByVal SLabLibMapServerSendResult As Integer)
            MyBase.New
            Me.SLabLibMapServerSendResult = SLabLibMapServerSendResult
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class SLabLibMapServerCreateRequest
        
        ''' <summary>
        ''' Element SLabLibMapServerCreate. It has the same body and result shape as
        ''' SLabLibMapServerSend, under different element names.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="SLabLibMapServerCreate", [Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Body As miteNo.ServiceReference3.SLabLibMapServerCreateRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Stores the resultXml body for SLabLibMapServerCreate.
        ''' </summary>
        Public Sub New(ByVal Body As miteNo.ServiceReference3.SLabLibMapServerCreateRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://tempuri.org/")>  _
    Partial Public Class SLabLibMapServerCreateRequestBody
        
        ''' <summary>
        ''' resultXml, Order 0. It is identical in wire form to the member of
        ''' SLabLibMapServerSendRequestBody.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public resultXml As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal resultXml As String)
            MyBase.New
            Me.resultXml = resultXml
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class SLabLibMapServerCreateResponse
        
        ''' <summary>
        ''' Reply element SLabLibMapServerCreateResponse.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="SLabLibMapServerCreateResponse", [Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Body As miteNo.ServiceReference3.SLabLibMapServerCreateResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As miteNo.ServiceReference3.SLabLibMapServerCreateResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://tempuri.org/")>  _
    Partial Public Class SLabLibMapServerCreateResponseBody
        
        ''' <summary>
        ''' Integer result. For example, a result of 0 produces no element and reads as 0, and a
        ''' result of 4 reads as 4.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public SLabLibMapServerCreateResult As Integer
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Sets the result. The parameterless constructor leaves 0.
        ''' </summary>
        Public Sub New(ByVal SLabLibMapServerCreateResult As Integer)
            MyBase.New
            Me.SLabLibMapServerCreateResult = SLabLibMapServerCreateResult
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class HLabLibMapServerReceiveRequest
        
        ''' <summary>
        ''' Element HLabLibMapServerReceive, holding an HLabLibMapServerReceiveRequestBody.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="HLabLibMapServerReceive", [Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Body As miteNo.ServiceReference3.HLabLibMapServerReceiveRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Attaches the given body without checks.
        ''' </summary>
        Public Sub New(ByVal Body As miteNo.ServiceReference3.HLabLibMapServerReceiveRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class HLabLibMapServerReceiveResponse
        
        ''' <summary>
        ''' Bound to the HLabLibMapServerReceiveResponse element.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="HLabLibMapServerReceiveResponse", [Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Body As miteNo.ServiceReference3.HLabLibMapServerReceiveResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As miteNo.ServiceReference3.HLabLibMapServerReceiveResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://tempuri.org/")>  _
    Partial Public Class HLabLibMapServerReceiveResponseBody
        
        ''' <summary>
        ''' String result read from HLabLibMapServerReceiveResult. It is Nothing when absent.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public HLabLibMapServerReceiveResult As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal HLabLibMapServerReceiveResult As String)
            MyBase.New
            Me.HLabLibMapServerReceiveResult = HLabLibMapServerReceiveResult
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class HLabLibMapServerReceiveParseRequest
        
        ''' <summary>
        ''' Element HLabLibMapServerReceiveParse, holding an
        ''' HLabLibMapServerReceiveParseRequestBody.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="HLabLibMapServerReceiveParse", [Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Body As miteNo.ServiceReference3.HLabLibMapServerReceiveParseRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Stores the body as Body.
        ''' </summary>
        Public Sub New(ByVal Body As miteNo.ServiceReference3.HLabLibMapServerReceiveParseRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class HLabLibMapServerReceiveParseResponse
        
        ''' <summary>
        ''' Reply element HLabLibMapServerReceiveParseResponse.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="HLabLibMapServerReceiveParseResponse", [Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Body As miteNo.ServiceReference3.HLabLibMapServerReceiveParseResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As miteNo.ServiceReference3.HLabLibMapServerReceiveParseResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://tempuri.org/")>  _
    Partial Public Class HLabLibMapServerReceiveParseResponseBody
        
        ''' <summary>
        ''' String result. The element name is taken from this field's name.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public HLabLibMapServerReceiveParseResult As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal HLabLibMapServerReceiveParseResult As String)
            MyBase.New
            Me.HLabLibMapServerReceiveParseResult = HLabLibMapServerReceiveParseResult
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class TestHMapSendRequest
        
        ''' <summary>
        ''' Element TestHMapSend. Its body carries szCID, szHOSNUM and szOCSGROUP, and its reply is
        ''' an Integer.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="TestHMapSend", [Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Body As miteNo.ServiceReference3.TestHMapSendRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Wraps the three-field body.
        ''' </summary>
        Public Sub New(ByVal Body As miteNo.ServiceReference3.TestHMapSendRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://tempuri.org/")>  _
    Partial Public Class TestHMapSendRequestBody
        
        ''' <summary>
        ''' szCID, Order 0, is the first child. The element name keeps the field's exact
        ''' capitalization.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public szCID As String
        
        ''' <summary>
        ''' szHOSNUM is the second child at Order 1.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public szHOSNUM As String
        
        ''' <summary>
        ''' szOCSGROUP is the third child at Order 2. Each member is omitted separately when
        ''' Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
        Public szOCSGROUP As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Arguments follow Order: szCID, szHOSNUM, szOCSGROUP. For example, New
        ''' TestHMapSendRequestBody(a, b, c) writes a, b and c in that sequence. All are String, so
        ''' a swap compiles.
        ''' </summary>
        Public Sub New(ByVal szCID As String, ByVal szHOSNUM As String, ByVal szOCSGROUP As String)
            MyBase.New
            Me.szCID = szCID
            Me.szHOSNUM = szHOSNUM
            Me.szOCSGROUP = szOCSGROUP
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class TestHMapSendResponse
        
        ''' <summary>
        ''' Bound to the TestHMapSendResponse element.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="TestHMapSendResponse", [Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Body As miteNo.ServiceReference3.TestHMapSendResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As miteNo.ServiceReference3.TestHMapSendResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://tempuri.org/")>  _
    Partial Public Class TestHMapSendResponseBody
        
        ''' <summary>
        ''' Integer result under EmitDefaultValue false. A 0 is not written, and a missing element
        ''' reads back as 0.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public TestHMapSendResult As Integer
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Sets the result. It defaults to 0.
        ''' </summary>
        Public Sub New(ByVal TestHMapSendResult As Integer)
            MyBase.New
            Me.TestHMapSendResult = TestHMapSendResult
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class TestSLabLibMapServerCreateRequest
        
        ''' <summary>
        ''' Element TestSLabLibMapServerCreate. Its body has the same three members and Order values
        ''' as TestHMapSend.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="TestSLabLibMapServerCreate", [Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Body As miteNo.ServiceReference3.TestSLabLibMapServerCreateRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Wraps the three-field body for this operation.
        ''' </summary>
        Public Sub New(ByVal Body As miteNo.ServiceReference3.TestSLabLibMapServerCreateRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://tempuri.org/")>  _
    Partial Public Class TestSLabLibMapServerCreateRequestBody
        
        ''' <summary>
        ''' szCID at Order 0, the same position as in TestHMapSendRequestBody.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public szCID As String
        
        ''' <summary>
        ''' szHOSNUM at Order 1.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public szHOSNUM As String
        
        ''' <summary>
        ''' szOCSGROUP at Order 2, the last child.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
        Public szOCSGROUP As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Same argument order as TestHMapSendRequestBody, so identical argument lists give
        ''' identical children under the two operation elements.
        ''' </summary>
        Public Sub New(ByVal szCID As String, ByVal szHOSNUM As String, ByVal szOCSGROUP As String)
            MyBase.New
            Me.szCID = szCID
            Me.szHOSNUM = szHOSNUM
            Me.szOCSGROUP = szOCSGROUP
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class TestSLabLibMapServerCreateResponse
        
        ''' <summary>
        ''' Reply element TestSLabLibMapServerCreateResponse.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="TestSLabLibMapServerCreateResponse", [Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Body As miteNo.ServiceReference3.TestSLabLibMapServerCreateResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As miteNo.ServiceReference3.TestSLabLibMapServerCreateResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://tempuri.org/")>  _
    Partial Public Class TestSLabLibMapServerCreateResponseBody
        
        ''' <summary>
        ''' Integer result. For example, a result of 0 is omitted and reads as 0, while a result of
        ''' 1 is written and reads as 1.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public TestSLabLibMapServerCreateResult As Integer
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Assigns the result. Without it the field remains 0.
        ''' </summary>
        Public Sub New(ByVal TestSLabLibMapServerCreateResult As Integer)
            MyBase.New
            Me.TestSLabLibMapServerCreateResult = TestSLabLibMapServerCreateResult
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class TestHResultServerReceiveParseRequest
        
        ''' <summary>
        ''' Element TestHResultServerReceiveParse. Its body class has no members, so the request
        ''' sends no values.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="TestHResultServerReceiveParse", [Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Body As miteNo.ServiceReference3.TestHResultServerReceiveParseRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As miteNo.ServiceReference3.TestHResultServerReceiveParseRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://tempuri.org/")>  _
    Partial Public Class TestHResultServerReceiveParseRequestBody
        
        ''' <summary>
        ''' Nothing to initialize. Assign an instance to the request's Body so the element is
        ''' written with no children.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class TestHResultServerReceiveParseResponse
        
        ''' <summary>
        ''' Bound to the TestHResultServerReceiveParseResponse element.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="TestHResultServerReceiveParseResponse", [Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Body As miteNo.ServiceReference3.TestHResultServerReceiveParseResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As miteNo.ServiceReference3.TestHResultServerReceiveParseResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://tempuri.org/")>  _
    Partial Public Class TestHResultServerReceiveParseResponseBody
        
        ''' <summary>
        ''' The String returned by this operation. Callers see Nothing when the reply omits it.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public TestHResultServerReceiveParseResult As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal TestHResultServerReceiveParseResult As String)
            MyBase.New
            Me.TestHResultServerReceiveParseResult = TestHResultServerReceiveParseResult
        End Sub
    End Class
    
End Namespace
