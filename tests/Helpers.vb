Imports System.IO
Imports System.Net
Imports Microsoft.Practices.Unity

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>Requests to the sites that tests/run starts: src/ on 8080, the copy with tests/site/ on 8090.</summary>
Friend Module Helpers
    Public Const Site = "http://127.0.0.1:8080"
    Public Const Copy = "http://127.0.0.1:8090"

    ''' <summary>A GET without following redirects, from the loopback address fromAddress where one is given.</summary>
    Public Function Fetch(url As String, Optional cookies As CookieContainer = Nothing, Optional fromAddress As String = Nothing) As (Status As Integer, Location As String, Body As String)
        Dim request = CType(WebRequest.Create(url), HttpWebRequest)
        request.AllowAutoRedirect = False
        request.CookieContainer = If(cookies, New CookieContainer())
        request.ConnectionGroupName = fromAddress
        request.ServicePoint.BindIPEndPointDelegate = If(fromAddress Is Nothing, Nothing,
            Function(point, remote, retries) New IPEndPoint(IPAddress.Parse(fromAddress), 0))
        Dim response As HttpWebResponse
        Try
            response = CType(request.GetResponse(), HttpWebResponse)
        Catch ex As WebException When ex.Response IsNot Nothing
            response = CType(ex.Response, HttpWebResponse)
        End Try
        Using reader As New StreamReader(response.GetResponseStream())
            Return (CInt(response.StatusCode), response.Headers("Location"), reader.ReadToEnd())
        End Using
    End Function

    ''' <summary>Sets the copy's application values from the query (an empty value removes one) and lists them.</summary>
    Public Function App(Optional query As String = "") As Dictionary(Of String, String)
        Return Fetch(Copy & "/Probe?" & query).Body.Split({vbLf}, StringSplitOptions.RemoveEmptyEntries).
            Select(Function(line) line.Split({"="c}, 2)).ToDictionary(Function(pair) pair(0), Function(pair) pair(1))
    End Function

    ''' <summary>A request of the session that cookies hold to the copy's page Session, which sets session values from the query or abandons the session.</summary>
    Public Sub Visit(cookies As CookieContainer, Optional query As String = "")
        Assert.Equal(200, Fetch(Copy & "/Session?" & query, cookies).Status)
    End Sub

    ''' <summary>Runs SQL, its values as @p0, @p1…, on SqlDbConnStr, and points its |DataDirectory| at folder.</summary>
    Public Sub Execute(folder As String, sql As String, ParamArray values() As Object)
        AppDomain.CurrentDomain.SetData("DataDirectory", folder)
        Using cn = MyDBTools.DBSQLTool.OpenConnection(), cmd = cn.CreateCommand()
            cmd.CommandText = sql
            For i = 0 To values.Length - 1
                Dim parameter = cmd.CreateParameter()
                parameter.ParameterName = "@p" & i
                parameter.Value = values(i)
                cmd.Parameters.Add(parameter)
            Next
            cmd.ExecuteNonQuery()
        End Using
    End Sub
End Module

''' <summary>
''' Code of the tests' own pages Probe (no session) and Session in the copy of the site. Both list the
''' application state, and the registrations of the Unity container in it, each with the class that
''' it resolves to. PostStart in the query runs UnityWebFormsStart.PostStart once more and says
''' whether the container stayed the same.
''' </summary>
Public Class ProbePage
    Inherits System.Web.UI.Page

    Protected Overrides Sub OnLoad(e As EventArgs)
        For Each key As String In Request.QueryString
            If key = "PostStart" Then
                Dim container = Application("UnityContainer")
                UnityWebFormsStart.PostStart()
                Response.Write("SameContainer=" & (container Is Application("UnityContainer")) & vbLf)
            ElseIf Context.Session Is Nothing Then
                If Request.QueryString(key) = "" Then Application.Remove(key) Else Application(key) = Request.QueryString(key)
            ElseIf key = "abandon" Then
                Session.Abandon()
            Else
                Session(key) = Request.QueryString(key)
            End If
        Next
        For Each key In Application.AllKeys
            Response.Write(key & "=" & Convert.ToString(Application(key)) & vbLf)
            Dim container = TryCast(Application(key), IUnityContainer)
            For Each registration In If(container?.Registrations, {})
                Response.Write(registration.RegisteredType.FullName & "=" & registration.MappedToType.FullName & " " &
                               container.Resolve(registration.RegisteredType).GetType().FullName & vbLf)
            Next
        Next
    End Sub
End Class
