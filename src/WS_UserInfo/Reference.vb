Option Strict On
Option Explicit On

Imports System
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports System.ServiceModel.Channels
Imports System.Xml.Serialization

Namespace WS_UserInfo
    
    ''' <summary>
    ''' Service contract for the client proxy. ConfigurationName links it to the endpoint entry
    ''' named WS_UserInfo.UserInfoSoap in configuration, and its operations belong to the
    ''' tempuri.org namespace.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute([Namespace]:="http://tempuri.org/", ConfigurationName:="WS_UserInfo.UserInfoSoap")>  _
    Public Interface UserInfoSoap
        
        ''' <summary>
        ''' The request is sent with the GetUserInfo action, and ReplyAction "*" accepts a reply
        ''' carrying any action header. Both the id and checkcode strings go out in one message, and
        ''' a single result string comes back.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetUserInfo", ReplyAction:="*")>  _
        Function GetUserInfo(ByVal request As NORVIREX.WS_UserInfo.GetUserInfoRequest) As NORVIREX.WS_UserInfo.GetUserInfoResponse
    End Interface
    
    ''' <summary>
    ''' With IsWrapped false, Body itself becomes the SOAP body element, named GetUserInfo in the
    ''' tempuri.org namespace.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class GetUserInfoRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetUserInfo", [Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Body As GetUserInfoRequestBody
        
        ''' <summary>
        ''' The parameterless constructor leaves Body as Nothing until a caller assigns it.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Builds the whole request message in one step from an already filled body.
        ''' </summary>
        Public Sub New(ByVal Body As GetUserInfoRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' The members of this data contract are written in the tempuri.org namespace. They become
    ''' child elements of the GetUserInfo body element.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class GetUserInfoRequestBody
        
        ''' <summary>
        ''' With EmitDefaultValue false, a Nothing id or checkcode is omitted from the message
        ''' rather than sent as nil. Order keeps id before checkcode.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public id As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public checkcode As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' The argument order matches the order on the wire. For example, New("42", code) sends an
        ''' id element holding 42 and then a checkcode element.
        ''' </summary>
        Public Sub New(ByVal id As String, ByVal checkcode As String)
            MyBase.New
            Me.id = id
            Me.checkcode = checkcode
        End Sub
    End Class
    
    ''' <summary>
    ''' Mirrors the request: because the message is unwrapped, Body itself is the SOAP body element
    ''' of the reply.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class GetUserInfoResponse
        
        ''' <summary>
        ''' The reply's body element must be named GetUserInfoResponse in the tempuri.org namespace
        ''' for it to be read into Body.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetUserInfoResponse", [Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Body As GetUserInfoResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As GetUserInfoResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class GetUserInfoResponseBody
        
        ''' <summary>
        ''' The service returns a single string. If the reply leaves this element out,
        ''' GetUserInfoResult keeps its default of Nothing rather than becoming an empty string.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public GetUserInfoResult As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal GetUserInfoResult As String)
            MyBase.New
            Me.GetUserInfoResult = GetUserInfoResult
        End Sub
    End Class
End Namespace
