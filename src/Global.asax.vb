' Handles application and session lifecycle events. Application_Start sets up routing, bundling,
' the Unity container and AutoMapper. Session_Start and Session_End keep a live-session count in
' Application state, and Session_End calls Logout when the session holds a positive user number.
' Before each .aspx handler runs, and only while the WebWorkRecFlag key exists, the request is
' pushed into a three-slot record of recent visitors. Every write to these shared keys happens
' between Application.Lock and UnLock.
Imports System.Web
Imports System.Web.SessionState

Public Class Global_asax
    Inherits System.Web.HttpApplication

    Sub Application_Start(sender As Object, e As EventArgs)
        ' 在應用程式啟動時引發
        ' application starts up
        RouteConfig.RegisterRoutes(System.Web.Routing.RouteTable.Routes)
        BundleConfig.RegisterBundles(System.Web.Optimization.BundleTable.Bundles)
        ' WebActivator's PostApplicationStartMethod also runs PostStart; only the first call
        ' creates the container.
        UnityWebFormsStart.PostStart()
        AutoMapperConfig.Initialize()
    End Sub

    Sub Session_Start(sender As Object, e As EventArgs)
        ' 在工作階段啟動時引發
        ' session starts up
        ' web訪客人數+1
        HttpContext.Current.Application.Lock()
        ' Appending "" lets Val read a missing key as 0, so the first session stores 1; a stored 5
        ' becomes 6.
        HttpContext.Current.Application("WebLineCnt") = Val(HttpContext.Current.Application("WebLineCnt") & "") + 1
        HttpContext.Current.Application("WebLineDate") = Now
        HttpContext.Current.Application("WebLineIP") = HttpContext.Current.Request.ServerVariables("REMOTE_ADDR")
        HttpContext.Current.Application.UnLock()
    End Sub

    Sub Application_PreRequestHandlerExecute(sender As Object, e As EventArgs)
        ' 在每一個 URL request 又有設定 Application("WebWorkRecFlag")=True 時引發
        If HttpContext.Current.Application("WebWorkRecFlag") IsNot Nothing Then
            ' ToLower makes the .aspx check case-insensitive, so images, scripts and other
            ' handlers skip the lock entirely.
            If Request.ServerVariables("SCRIPT_NAME").ToLower.EndsWith(".aspx") Then
                HttpContext.Current.Application.Lock()
                ' Requests that carry an _Info value are not recorded, though the lock is still
                ' taken and released.
                If HttpContext.Current.Request.Item("_Info") = Nothing Then
                    '前一人與目前這一人是否相同，不同才上移
                    If HttpContext.Current.Application("WebWorkIP") <> HttpContext.Current.Application("WebWorkLastIP") Then
                        HttpContext.Current.Application("WebWorkDate") = HttpContext.Current.Application("WebWorkLastDate")
                        HttpContext.Current.Application("WebWorkIP") = HttpContext.Current.Application("WebWorkLastIP")
                        HttpContext.Current.Application("WebWorkUser") = HttpContext.Current.Application("WebWorkLastUser")
                    End If
                    ' The current slot moves into the middle before current is overwritten;
                    ' reversing these steps would copy this request into both slots.
                    HttpContext.Current.Application("WebWorkLastDate") = HttpContext.Current.Application("WebWorkCurDate")
                    HttpContext.Current.Application("WebWorkLastIP") = HttpContext.Current.Application("WebWorkCurIP")
                    HttpContext.Current.Application("WebWorkLastUser") = HttpContext.Current.Application("WebWorkCurUser")
                    HttpContext.Current.Application("WebWorkCurDate") = Now
                    HttpContext.Current.Application("WebWorkCurIP") = HttpContext.Current.Request.ServerVariables("REMOTE_ADDR")
                    ' Session can be Nothing at this stage, and the user is then recorded as "?".
                    If HttpContext.Current.Session IsNot Nothing Then
                        HttpContext.Current.Application("WebWorkCurUser") = HttpContext.Current.Session("login_UserName") & ""
                    Else
                        HttpContext.Current.Application("WebWorkCurUser") = "?"
                    End If
                    HttpContext.Current.Application("WebWorkCurUrl") = HttpContext.Current.Request.Url.AbsoluteUri
                End If
                HttpContext.Current.Application.UnLock()
            End If
        End If
    End Sub

    Sub Application_AuthenticateRequest(sender As Object, e As EventArgs)
        ' 于每一個要求之安全性認證時引發
        ' attempt to authenticate the use
    End Sub

    Sub Application_Error(sender As Object, e As EventArgs)
        ' 在錯誤發生時引發
        ' error occurs
    End Sub

    Sub Session_End(sender As Object, e As EventArgs)
        ' 在工作階段結束時引發
        Application.Lock()
        ' This check keeps the count from going below zero.
        If Val(Application("WebLineCnt") & "") > 0 Then Application("WebLineCnt") = Val(Application("WebLineCnt") & "") - 1
        Application.UnLock()
        ' Logout runs only when default_UserSysNo converts to a number above zero, and it receives
        ' Nothing.
        If ToolsFun.StrFun.atoi(Session("default_UserSysNo")) > 0 Then
            DB.sysMenu.DAT.sysMenuBZ.Logout(Nothing) '更新sys user上下站時間
        End If
    End Sub

    Sub Application_End(sender As Object, e As EventArgs)
        ' 在應用程式結束時引發
        ' application ends
    End Sub

End Class
