''' <summary>
''' Drives the site that run.sh serves on 127.0.0.1:8089 as a browser would, signing in through
''' Login.aspx with the customers of the WsHelpDesk stand-in.
''' </summary>
Public Class SiteTests

    ''' <summary>
    ''' The shared cookie container carries the session cookie from sign-in to later requests.
    ''' Automatic redirects are off so that Location can check each 302 response itself. xUnit makes
    ''' a new instance for each test, so every test starts with no session.
    ''' </summary>
    Private ReadOnly Browser As New HttpClient(New HttpClientHandler() With {.CookieContainer = New CookieContainer(), .AllowAutoRedirect = False}) With {.BaseAddress = New Uri("http://127.0.0.1:8089/")}

    Private Function Request(ByVal path As String, Optional ByVal form As Dictionary(Of String, String) = Nothing) As HttpResponseMessage
        ' A call without a form sends a GET, and one with a form sends a url-encoded POST; .Result
        ' blocks until the response arrives.
        If form Is Nothing Then Return Browser.GetAsync(path).Result
        Return Browser.PostAsync(path, New FormUrlEncodedContent(form)).Result
    End Function

    Private Shared Function Body(ByVal response As HttpResponseMessage) As String
        Return response.Content.ReadAsStringAsync().Result
    End Function

    Private Shared Function Location(ByVal response As HttpResponseMessage) As String
        Assert.Equal(HttpStatusCode.Found, response.StatusCode)
        ' The value is unescaped, so a redirect to "/Login.aspx?erStr=Your%20interactive..."
        ' compares as plain text.
        Return Uri.UnescapeDataString(response.Headers.GetValues("Location").First())
    End Function

    ''' <summary>
    ''' Posts the page back with its hidden fields and the given ones.
    ''' </summary>
    Private Function PostBack(ByVal path As String, ByVal page As String, ByVal ParamArray fields() As String) As HttpResponseMessage
        Dim form As New Dictionary(Of String, String)
        ' Scrapes the double-underscore hidden fields, such as the view state, written in
        ' name-id-value order. Their values are HTML-decoded so the server gets back what it wrote
        ' and treats the request as a postback.
        For Each field As Match In Regex.Matches(page, "name=""(__\w+)"" id=""\w+"" value=""([^""]*)""")
            form(field.Groups(1).Value) = WebUtility.HtmlDecode(field.Groups(2).Value)
        Next
        ' The extra fields are name/value pairs, and they override scraped fields of the same
        ' name. For example, ("uxAccount","1001","uxSignIn","Sign in") adds two entries. An odd
        ' count would index past the end.
        For i As Integer = 0 To fields.Length - 1 Step 2
            form(fields(i)) = fields(i + 1)
        Next
        Return Request(path, form)
    End Function

    ''' <summary>
    ''' Signs in with the account number and answers Default.aspx.
    ''' </summary>
    Private Function SignIn(ByVal account As String) As HttpResponseMessage
        ' Posting uxSignIn with its button text makes the server raise the click. Sign-in must
        ' answer 302 to /Default.aspx before Default.aspx is fetched with the new session cookie.
        Dim signedIn = PostBack("Login.aspx", Body(Request("Login.aspx")), "uxAccount", account, "uxSignIn", "Sign in")
        Assert.Equal("/Default.aspx", Location(signedIn))
        Return Request("Default.aspx")
    End Function

    <Fact>
    Public Sub WithoutSessionRedirectsToLogin()
        Assert.Equal("/Login.aspx?erStr=Your interactive session is expired, Re-login please.", Location(Request("Default.aspx")))
    End Sub

    <Fact>
    Public Sub SignedInHeaderShowsCompanyClientLastLoginAndPoweredBy()
        Dim page = Body(SignIn("1001"))
        Assert.Contains(">Northwind Financial</span>", page)
        Assert.Matches("Welcome:</span>&nbsp;&nbsp;\s*<span id=""ctl00_lblUserName_Val"">Ada Lovelace<", page)
        Assert.Matches("Last Login:</span>&nbsp;&nbsp;\s*<span id=""ctl00_lblDateTime_Val"">\d\d/\d\d/\d{4} \d\d:\d\d:\d\d", page)
        Assert.Contains(">Powered by the WsHelpDesk stand-in</span>", page)
        Assert.DoesNotContain("alert(", page)
    End Sub

    <Fact>
    Public Sub CustomerWithAccountsGetsAccountMenu()
        Assert.Matches("<div class=""col-lg-2"">\s*<div id='divVerticalMenu'>\s*</div>\s*<table class='AccountMenuTable'", Body(SignIn("1002")))
    End Sub

    <Fact>
    Public Sub UserWithoutAccessLogsGetsServiceMessageAsAlert()
        Assert.Contains("alert(""No access logs were found for this user."");", Body(SignIn("2001")))
    End Sub

    <Fact>
    Public Sub HiddenFieldsAndLeftMenuFollowSession()
        Dim page = Body(SignIn("1001"))
        Assert.Contains("id=""ctl00_uxHActAccountId"" name=""ctl00$uxHActAccountId"" value=""1001""", page)
        Assert.Contains("id=""ctl00_uxTableLeftMenu""", page)

        page = Body(SignIn("4001"))
        Assert.Contains("name=""ctl00$uxHLoginPolicyFailed"" value=""true""", page)
        Assert.DoesNotContain("uxTableLeftMenu", page)
    End Sub

    <Fact>
    Public Sub ForgottenPasswordIsSentToChangePassword()
        Assert.Equal("/ChangePassword.aspx", Location(SignIn("3001")))
    End Sub

    <Fact>
    Public Sub LogoutEndsSessionAndServesLogin()
        Dim page = Body(SignIn("1001"))
        ' Setting __EVENTTARGET to the logout link's name raises that link's postback event, as a
        ' script click would.
        Dim loggedOut = PostBack("Default.aspx", page, "__EVENTTARGET", "ctl00$lnkLogout")
        Assert.Equal("/login.aspx", Location(loggedOut))
        Assert.Contains("value=""Sign in""", Body(Request("login.aspx")))
        ' The session is gone after logout, so Default.aspx redirects to sign-in again.
        Assert.StartsWith("/Login.aspx?erStr=", Location(Request("Default.aspx")))
    End Sub

    <Fact>
    Public Sub EachPostBackAppendsOneBytesTransferLine()
        Dim log = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "src", "bytes_transfer.log")
        Dim page = Body(SignIn("1001"))
        ' The count is taken after sign-in, so only the postback's line is measured; a missing log
        ' counts as zero lines.
        Dim before = If(IO.File.Exists(log), IO.File.ReadAllLines(log).Length, 0)
        Assert.Equal(HttpStatusCode.OK, PostBack("Default.aspx", page).StatusCode)
        Dim lines = IO.File.ReadAllLines(log)
        Assert.Equal(before + 1, lines.Length)
        ' The new line must end in a number, " : ", the page path and a trailing space.
        Assert.Matches(" \d+ : /Default.aspx $", lines.Last())
    End Sub

End Class
