' Stand-in for the UserInfo web service, which can't be had here: the one web method that
' WS_UserInfo.UserInfoSoapClient calls, answering from the users in UserInfo.txt beside it.
Imports System.IO
Imports System.Web.Hosting
Imports System.Web.Services

<WebService(Namespace:="http://tempuri.org/")>
Public Class UserInfo
    Inherits WebService

    ''' <summary>
    ''' The information of the user whose id and check code both match a line of UserInfo.txt
    ''' (id, check code and information, split by tabs); an empty text otherwise.
    ''' </summary>
    <WebMethod()>
    Public Function GetUserInfo(id As String, checkcode As String) As String
        For Each line In File.ReadLines(HostingEnvironment.MapPath("~/UserInfo.txt"))
            Dim fields = line.Split(ControlChars.Tab)
            If fields.Length = 3 AndAlso fields(0) = id AndAlso fields(1) = checkcode Then Return fields(2)
        Next
        Return ""
    End Function
End Class
