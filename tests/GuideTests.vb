Imports System.Net
Imports System.Net.Http
Imports Xunit

' Talks HTTP to the site that tests/run starts; GUIDE_IDS holds the IDs of the lists it put in.
Public Class GuideTests
    ''' <summary>
    ''' Split() with no arguments splits on whitespace; the first ID names a list whose guide has
    ''' content, the second one whose guide is empty.
    ''' </summary>
    Private Shared ReadOnly Ids As String() = Environment.GetEnvironmentVariable("GUIDE_IDS").Split()

    ' A client of its own keeps its own session cookie and shows redirects as they come.
    Private Shared Function NewClient() As HttpClient
        Return New HttpClient(New HttpClientHandler With {.AllowAutoRedirect = False}) With {.BaseAddress = New Uri("http://127.0.0.1:8080")}
    End Function

    ' Opens the list as the opener does, then loads the page in its frame.
    Private Shared Function OpenGuide(client As HttpClient, id As String) As HttpResponseMessage
        ' The opener must be fetched first with the same client, so the session holds the list
        ' before the framed page reads it.
        Assert.Contains("src=""viewguide.aspx""", client.GetStringAsync("/openguide.aspx?PasswordListID=" + id).Result)
        Return client.GetAsync("/viewguide.aspx").Result
    End Function

    <Fact>
    Public Sub ShowsTheEncodedNameAndTheSanitizedGuideWithTheStyling()
        Dim page = OpenGuide(NewClient(), Ids(0)).Content.ReadAsStringAsync().Result
        ' The list name must come back HTML-encoded, so "<" is expected as "&lt;".
        Assert.Contains("Web &lt;Servers&gt; Guide", page)
        Assert.Contains("<b>Rotate</b> monthly", page)
        ' Sanitizing should keep harmless tags like <b> but drop script calls and event-handler
        ' attributes.
        Assert.DoesNotContain("alert(", page)
        Assert.DoesNotContain("onerror", page)
        ' IndexOf gives -1 when there is no </head>, and Substring then throws, so a missing head
        ' fails the test too.
        Dim head = page.Substring(0, page.IndexOf("</head>"))
        Assert.Contains("<style type=""text/css"">body { font-family:", head)
    End Sub

    <Fact>
    Public Sub ShowsTheNoticeForAnEmptyGuide()
        Dim page = OpenGuide(NewClient(), Ids(1)).Content.ReadAsStringAsync().Result
        Assert.Contains("No Guide has been specified for this Password List.", page)
    End Sub

    <Fact>
    Public Sub AnIdThatMatchesNoListLeadsToRecordNotFound()
        Dim client = NewClient()
        ' The IDs are compared as text, so "abc" matches no list and yields an empty table.
        Dim response = OpenGuide(client, "abc")
        Assert.Equal(HttpStatusCode.Found, response.StatusCode)
        Assert.Equal("/error/recordnotfound.aspx", response.Headers.Location.OriginalString)
        ' The same client keeps the session cookie, so the error page can show the call
        ' description stored in the session.
        Assert.Contains("Method = PopulateFields", client.GetStringAsync(response.Headers.Location).Result)
    End Sub

    <Fact>
    Public Sub ARequestWithoutSessionLeadsToSessionTimeout()
        ' A fresh client sends no session cookie, so the session is new and QuerySessionStatus
        ' redirects.
        Dim response = NewClient().GetAsync("/viewguide.aspx").Result
        Assert.Equal(HttpStatusCode.Found, response.StatusCode)
        Assert.Equal("/error/sessiontimeout.aspx", response.Headers.Location.OriginalString)
    End Sub

    <Fact>
    Public Sub ServesTheWindowScripts()
        Dim client = NewClient()
        Assert.Contains("jQuery v1.12.4", client.GetStringAsync("/App_JScript/jquery-1.12.4.min.js").Result)
        Assert.Contains("function changecss(", client.GetStringAsync("/App_JScript/cs_library-8692.min.js").Result)
    End Sub
End Class
