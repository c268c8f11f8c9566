<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Reaches the site that test.sh starts: SITE_URL (default http://127.0.0.1:8080), and SITE_DIR,
''' the site's root folder, under which the page writes Log/ErrorLog.txt.
''' </summary>
Friend Module Site
    Public Const PagePath As String = "/Insurance/CompletedProcedureDetailsView.aspx"
    Private _signedIn As HttpClient

    Public Function NewClient() As HttpClient
        Dim handler As New HttpClientHandler With {.AllowAutoRedirect = False, .CookieContainer = New CookieContainer()}
        Return New HttpClient(handler) With {.BaseAddress = New Uri(If(Environment.GetEnvironmentVariable("SITE_URL"), "http://127.0.0.1:8080"))}
    End Function

    ''' <summary>The page's HTML for a signed-in user; the answer must be 200.</summary>
    Public Function GetPage(query As String) As String
        If _signedIn Is Nothing Then
            _signedIn = NewClient()
            _signedIn.GetAsync("/Login.aspx?UserId=tester").Result.EnsureSuccessStatusCode()
        End If
        Dim response = _signedIn.GetAsync(PagePath & "?" & query).Result
        Assert.Equal(HttpStatusCode.OK, response.StatusCode)
        Return response.Content.ReadAsStringAsync().Result
    End Function

    ''' <summary>The trimmed inner text of the div with this id.</summary>
    Public Function Label(html As String, id As String) As String
        Return Regex.Match(html, "<div id=""" & id & """[^>]*>(.*?)</div>", RegexOptions.Singleline).Groups(1).Value.Trim()
    End Function

    ''' <summary>What the error log gains while the action runs.</summary>
    Public Function LogGainedBy(action As Action) As String
        Dim logFile = IO.Path.Combine(Environment.GetEnvironmentVariable("SITE_DIR"), "Log", "ErrorLog.txt")
        Dim before = If(IO.File.Exists(logFile), IO.File.ReadAllText(logFile).Length, 0)
        action()
        Return If(IO.File.Exists(logFile), IO.File.ReadAllText(logFile).Substring(before), "")
    End Function
End Module
