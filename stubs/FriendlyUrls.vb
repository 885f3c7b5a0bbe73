' Stand-in for the package Microsoft.AspNet.FriendlyUrls, which no registry serves: the members that
' RouteConfig calls, working through System.Web.Routing.
Imports System.Runtime.CompilerServices
Imports System.Web
Imports System.Web.Hosting
Imports System.Web.Routing

Namespace Microsoft.AspNet.FriendlyUrls
    Public Enum RedirectMode
        Off
        Permanent
    End Enum

    Public Class FriendlyUrlSettings
        Public Property AutoRedirectMode As RedirectMode
    End Class

    Public Module FriendlyUrlsExtensions
        ''' <summary>
        ''' Serves ~/Name from ~/Name.aspx. Pages are existing files, so the routes see requests for
        ''' existing files too; the route answers only for the pages that it serves or redirects.
        ''' </summary>
        <Extension()>
        Public Sub EnableFriendlyUrls(routes As RouteCollection, settings As FriendlyUrlSettings)
            routes.RouteExistingFiles = True
            routes.Add(New FriendlyUrlRoute(settings))
        End Sub
    End Module

    Friend Class FriendlyUrlRoute
        Inherits RouteBase
        Implements IRouteHandler, IHttpHandler

        Private ReadOnly settings As FriendlyUrlSettings

        Public Sub New(settings As FriendlyUrlSettings)
            Me.settings = settings
        End Sub

        Public Overrides Function GetRouteData(httpContext As HttpContextBase) As RouteData
            Dim path = httpContext.Request.AppRelativeCurrentExecutionFilePath
            If RequestedPath(httpContext.Request.RawUrl).EndsWith(".aspx", StringComparison.OrdinalIgnoreCase) Then
                If settings.AutoRedirectMode = RedirectMode.Permanent Then Return New RouteData(Me, Me)
            ElseIf VirtualPathUtility.GetExtension(path) = "" AndAlso
                    HostingEnvironment.VirtualPathProvider.FileExists(path & ".aspx") Then
                Return New RouteData(Me, New PageRouteHandler(path & ".aspx"))
            End If
            Return Nothing
        End Function

        ''' <summary>The path that the client asked for, before the host maps / to its default page.</summary>
        Private Shared Function RequestedPath(rawUrl As String) As String
            Return rawUrl.Split("?"c)(0)
        End Function

        Public Overrides Function GetVirtualPath(requestContext As RequestContext, values As RouteValueDictionary) As VirtualPathData
            Return Nothing
        End Function

        Public Function GetHttpHandler(requestContext As RequestContext) As IHttpHandler Implements IRouteHandler.GetHttpHandler
            Return Me
        End Function

        ''' <summary>Answers 301 with the same path less ".aspx", its query string kept.</summary>
        Public Sub ProcessRequest(context As HttpContext) Implements IHttpHandler.ProcessRequest
            Dim path = RequestedPath(context.Request.RawUrl)
            context.Response.RedirectPermanent(path.Substring(0, path.Length - ".aspx".Length) & context.Request.Url.Query)
        End Sub

        Public ReadOnly Property IsReusable As Boolean Implements IHttpHandler.IsReusable
            Get
                Return True
            End Get
        End Property
    End Class
End Namespace
