Imports System.IO
Imports System.Net

''' <summary>Global_asax's session and request handlers, in the copy of the site that tests/run starts.</summary>
Public Class SessionTests
    <Fact>
    Public Sub OnlineCountFollowsSessionsAndNeverGoesBelowZero()
        ' From 0, two new sessions and one abandoned should leave the count at 1.
        App("WebLineCnt=0")
        Dim first As New CookieContainer, second As New CookieContainer
        Visit(first)
        Visit(second)
        Visit(first, "abandon=1")
        Assert.Equal("1", App()("WebLineCnt"))
        ' Reset while the second session lives, so its end must stay at 0, not -1.
        App("WebLineCnt=0")
        Visit(second, "abandon=1")
        Assert.Equal("0", App()("WebLineCnt"))
    End Sub

    <Fact>
    Public Sub TrackingShiftsTheLastVisitorsOfAspxRequestsOnly()
        ' With recording on, each .aspx request gets 301 from the friendly URL route yet is still
        ' tracked.
        App("WebWorkRecFlag=1")
        For Each address In {"127.0.0.2", "127.0.0.3", "127.0.0.4"}
            Assert.Equal(301, Fetch(Copy & "/Session.aspx?from=" & address, fromAddress:=address).Status)
        Next
        Dim state = App()
        ' After .2, .3 and .4, the slots have shifted: oldest, before last, latest.
        Assert.Equal({"127.0.0.2", "127.0.0.3", "127.0.0.4", "?"}, {state("WebWorkIP"), state("WebWorkLastIP"), state("WebWorkCurIP"), state("WebWorkCurUser")})
        Assert.EndsWith("/Session.aspx?from=127.0.0.4", state("WebWorkCurUrl"))

        ' None of these three should move a slot: _Info in the query, a .js file, a path without
        ' .aspx.
        Fetch(Copy & "/Session.aspx?_Info=1", fromAddress:="127.0.0.5")
        Fetch(Copy & "/Scripts/base.js", fromAddress:="127.0.0.5")
        Visit(New CookieContainer())
        Dim slots = Function(values As Dictionary(Of String, String)) values.Where(Function(pair) pair.Key Like "WebWork*" AndAlso pair.Key <> "WebWorkRecFlag")
        Assert.Equal(slots(state), slots(App("WebWorkRecFlag=")))
    End Sub

    <Fact>
    Public Sub SessionEndLogsOffTheUserOfAPositiveUserNumberOnly()
        Dim data = Path.Combine(Environment.GetEnvironmentVariable("NORVIREX_COPY"), "App_Data")
        Execute(data, "Delete From sysUser")
        Execute(data, "Insert Into sysUser (UserSysNo) Values (@p0)", 7)
        ' atoi reads x7 as 0, not positive, so LogoffTime should stay null; 7 should set it to
        ' about now.
        For Each userSysNo In {"x7", "7"}
            Dim session As New CookieContainer
            Visit(session, "default_UserSysNo=" & userSysNo)
            Visit(session, "abandon=1")
            Dim logoffTime = MyDBTools.DBSQLTool.GetDBTable("Select LogoffTime From sysUser").Rows(0)(0)
            If userSysNo = "x7" Then
                Assert.IsType(Of DBNull)(logoffTime)
            Else
                Assert.InRange(CDate(logoffTime), Now.AddMinutes(-1), Now)
            End If
        Next
    End Sub

    <Fact>
    Public Sub AtoiReadsTheLeadingIntegerAsC()
        ' '  42abc' skips blanks and stops at a, giving 42; '-' has no digit and Nothing becomes
        ' an empty text, both 0.
        Assert.Equal({7, 42, -5, 3, 0, 0, 0, 0}, {"7", "  42abc", "-5", "+3x", "x7", "-", "", Nothing}.Select(Function(value) ToolsFun.StrFun.atoi(value)))
    End Sub
End Class
