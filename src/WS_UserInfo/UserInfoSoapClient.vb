' Acts as a WCF client proxy for the UserInfo SOAP service, with ClientBase supplying the channel
' from either a named endpoint configuration or an explicit binding and address. The string-based
' GetUserInfo wraps its two arguments in a request message, sends it through the message-based
' GetUserInfo over the channel, and returns the string result taken from the response body.
Option Strict On
Option Explicit On


Namespace WS_UserInfo
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
    Public Class UserInfoSoapClient
        Inherits System.ServiceModel.ClientBase(Of NORVIREX.WS_UserInfo.UserInfoSoap)
        Implements NORVIREX.WS_UserInfo.UserInfoSoap
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal endpointConfigurationName As String)
            MyBase.New(endpointConfigurationName)
        End Sub
        
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function GetUserInfo(ByVal request As NORVIREX.WS_UserInfo.GetUserInfoRequest) As NORVIREX.WS_UserInfo.GetUserInfoResponse Implements NORVIREX.WS_UserInfo.UserInfoSoap.GetUserInfo
            Return MyBase.Channel.GetUserInfo(request)
        End Function
        
        Public Function GetUserInfo(ByVal id As String, ByVal checkcode As String) As String
            ' Builds the request message, with id and checkcode carried in a new body object.
            Dim inValue As NORVIREX.WS_UserInfo.GetUserInfoRequest = New NORVIREX.WS_UserInfo.GetUserInfoRequest()
            inValue.Body = New NORVIREX.WS_UserInfo.GetUserInfoRequestBody()
            inValue.Body.id = id
            inValue.Body.checkcode = checkcode
            ' Casting to the interface selects the message-based overload rather than recursing
            ' into this string overload.
            Dim retVal As NORVIREX.WS_UserInfo.GetUserInfoResponse = CType(Me,NORVIREX.WS_UserInfo.UserInfoSoap).GetUserInfo(inValue)
            Return retVal.Body.GetUserInfoResult
        End Function
    End Class
End Namespace
