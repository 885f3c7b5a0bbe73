' Turns on extensionless friendly URLs for Web Forms pages.
Imports System.Web.Routing
Imports Microsoft.AspNet.FriendlyUrls

Public Module RouteConfig

	Public Sub RegisterRoutes(ByVal routes As RouteCollection)
		Dim settings = New FriendlyUrlSettings()
		' Permanent mode answers old .aspx URLs with a 301 redirect.
		settings.AutoRedirectMode = RedirectMode.Permanent

		routes.EnableFriendlyUrls(settings)
	End Sub
End Module
