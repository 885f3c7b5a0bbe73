' Declares the script and style bundles that pages request by virtual path, so several files are
' served as one combined response. Wildcards and version tokens in the include paths let file
' names change without editing this list.
Imports System.Web.Optimization

Public Module BundleConfig

	Public Sub RegisterBundles(ByVal bundles As BundleCollection)

		' A trailing asterisk matches every file whose name starts with the given prefix, so
		' json2.js and its minified variants are both candidates.
		bundles.Add(New ScriptBundle("~/bundles/basic").Include(
					"~/Scripts/base.js",
					"~/Scripts/json2*",
					"~/Scripts/jquery.blockUI*"))

		bundles.Add(New StyleBundle("~/Content/basic").Include(
					"~/Content/base.css",
					"~/Content/layout.css",
					"~/Content/MultiViewTabs.css"))

		' The version placeholder matches the jQuery version number in the file name, so upgrading
		' jQuery needs no change here.
		bundles.Add(New ScriptBundle("~/bundles/jquery").Include(
					"~/Scripts/jquery-{version}-fix.js"))

		bundles.Add(New ScriptBundle("~/bundles/jqueryval").Include(
					"~/Scripts/jquery.validate.js",
					"~/Scripts/jquery.validate.messages_zh_TW.js"))

		bundles.Add(New ScriptBundle("~/bundles/modernizr").Include(
					"~/Scripts/modernizr-*"))

		bundles.Add(New StyleBundle("~/Content/css").Include(
					"~/Content/site.css"))

		bundles.Add(New ScriptBundle("~/bundles/kendo").Include(
					"~/Scripts/kendo/2014.1.416/kendo.ui.core-chinese.min.js",
					"~/Scripts/kendo/2014.1.416/cultures/kendo.culture.zh-TW-chinese.min.js"
					))

		' The bundle path sits inside the same kendo folder as its stylesheets, so relative image
		' URLs in that CSS still resolve after bundling.
		bundles.Add(New StyleBundle("~/Content/kendo/2014.1.416/bundle").Include(
					 "~/Content/kendo/2014.1.416/kendo.common.core.min.css",
					 "~/Content/kendo/2014.1.416/kendo.silver-themebuilder.min.css"
					 ))

		bundles.Add(New ScriptBundle("~/bundles/jquery.MyKendo").Include(
					"~/Scripts/jquery.MyKendo/jquery.MyKendoAll.js"
					))

		bundles.Add(New ScriptBundle("~/bundles/MyLibraryJs").Include(
					"~/Scripts/MyLibraryJs/MyLibraryJs*"
					))

		bundles.Add(New ScriptBundle("~/bundles/jquery.pagination").Include(
					"~/Scripts/jquery.pagination/jquery.pagination.js"
					))
		' A style bundle may include CSS kept under the Scripts folder.
		bundles.Add(New StyleBundle("~/Content/jquery.pagination").Include(
					"~/Scripts/jquery.pagination/pagination-fix.css"
					))

		bundles.Add(New ScriptBundle("~/bundles/URI").Include(
					"~/Scripts/URI/URI.js"
					))
	End Sub
End Module
