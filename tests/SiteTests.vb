''' <summary>The site in its host, as tests/run starts it with ./start.</summary>
Public Class SiteTests
    <Fact>
    Public Sub RootServesTheDefaultPage()
        ' RawUrl / lacks .aspx and the host maps it to a path with an extension, so the route
        ' declines.
        Dim response = Fetch(Site & "/")
        Assert.Equal(200, response.Status)
        Assert.Contains("id=""form1""", response.Body)
    End Sub

    <Fact>
    Public Sub AspxRequestsRedirectPermanentlyToTheFriendlyUrl()
        Dim response = Fetch(Site & "/Default.aspx")
        Assert.Equal(301, response.Status)
        Assert.Equal("/Default", response.Location)
        ' ProcessRequest cuts .aspx off the raw path and appends the query, so /WebForm1.aspx?a=1
        ' goes to /WebForm1?a=1.
        Assert.Equal("/WebForm1?a=1", Fetch(Site & "/WebForm1.aspx?a=1").Location)
        ' No extension and Default.aspx exists, so PageRouteHandler serves it.
        response = Fetch(Site & "/Default")
        Assert.Equal(200, response.Status)
        Assert.Contains("id=""form1""", response.Body)
    End Sub

    <Fact>
    Public Sub FriendlyUrlWithoutAPageIsNotFound()
        ' No NoSuchPage.aspx exists, so the route returns Nothing and nothing else serves the
        ' path.
        Assert.Equal(404, Fetch(Site & "/NoSuchPage").Status)
    End Sub

    <Fact>
    Public Sub DatabaseCheckPageAnswersWithoutError()
        Dim response = Fetch(Site & "/WebForm1")
        Assert.Equal(200, response.Status)
        Assert.Contains("id=""form1""", response.Body)
        Assert.StartsWith("<!DOCTYPE", response.Body.TrimStart())
        Dim data = IO.Path.Combine(Environment.GetEnvironmentVariable("NORVIREX_COPY"), "App_Data")
        Execute(data, "Drop Table Y105_AccExch")
        ' Against the copy, the provider's error text reaches the page body.
        Assert.Contains("no such table", Fetch(Copy & "/WebForm1").Body)
        Execute(data, "Create Table Y105_AccExch (AccExchNo INTEGER PRIMARY KEY)")
    End Sub

    <Fact>
    Public Sub BundlesServeTheMinifiedContentOfTheirFiles()
        Dim response = Fetch(Copy & "/bundles/basic")
        Assert.Equal(200, response.Status)
        Assert.Equal("function add(n,t){return n+t}", response.Body)
        Assert.Equal("body{color:red}", Fetch(Copy & "/Content/basic").Body)
        Dim jquery = Fetch(Copy & "/bundles/jquery").Body
        ' The jquery bundle must take the file with jqueryFix over the one with jqueryPlain.
        Assert.Contains("jqueryFix", jquery)
        Assert.DoesNotContain("jqueryPlain", jquery)
    End Sub
End Class
