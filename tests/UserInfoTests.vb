''' <summary>
''' GetUserInfo should answer a user's information only for its matching check code, an empty text
''' otherwise.
''' </summary>
Public Class UserInfoTests
    <Fact>
    Public Sub GetUserInfoAnswersOnlyTheMatchingCheckCode()
        Assert.Equal("Lin Wei, Accounting", New NORVIREX.WS_UserInfo.UserInfoSoapClient().GetUserInfo("A1002", "X9F4"))
        Assert.Equal("", New NORVIREX.WS_UserInfo.UserInfoSoapClient().GetUserInfo("A1002", "7Q2K"))
    End Sub
End Class
