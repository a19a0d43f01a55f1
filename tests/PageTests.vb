''' <summary>
''' Clicks through the running site (started by tests/run) as a browser does.
''' </summary>
Public Class PageTests

    Private Shared Function Client(ByVal userAgent As String) As HttpClient
        ' Automatic redirects are off, so a postback's 302 and its Location header stay visible to
        ' the asserts in Click instead of being followed silently.
        Dim c As New HttpClient(New HttpClientHandler With {.AllowAutoRedirect = False})
        c.BaseAddress = New Uri("http://127.0.0.1:8080/")
        ' An empty user agent sends no User-Agent header at all, which is what the "other
        ' browsers" test relies on.
        If userAgent <> "" Then c.DefaultRequestHeaders.UserAgent.ParseAdd(userAgent)
        Return c
    End Function

    ''' <summary>
    ''' Gets the page, posts its form back with the button, checks that the redirect's target
    ''' answers 200 and returns the target.
    ''' </summary>
    Private Shared Function Click(ByVal page As String, ByVal button As String, Optional ByVal userAgent As String = "") As String
        Using c = Client(userAgent)
            Dim html = c.GetStringAsync(page).Result
            ' ASP.NET Web Forms treats a posted field named after a submit button as a click on
            ' that button; the value itself is ignored.
            Dim form As New Dictionary(Of String, String) From {{button, "x"}}
            ' The hidden state fields are copied back so the postback passes the page's
            ' validation; the pattern only matches when id comes before value.
            For Each m As Match In Regex.Matches(html, "id=""(__VIEWSTATE|__EVENTVALIDATION)"" value=""([^""]*)""")
                form(m.Groups(1).Value) = m.Groups(2).Value
            Next
            Dim response = c.PostAsync(page, New FormUrlEncodedContent(form)).Result
            Assert.Equal(HttpStatusCode.Found, response.StatusCode)
            ' OriginalString keeps the Location exactly as the server sent it, for example
            ' "/frames.htm", which is what the tests compare.
            Dim target = response.Headers.Location.OriginalString
            Assert.Equal(HttpStatusCode.OK, c.GetAsync(target).Result.StatusCode)
            Return target
        End Using
    End Function

    <Fact>
    Public Sub DisplayPageSendsAFramesBrowserToTheFrameset()
        Assert.Equal("/frames.htm", Click("FrameSupport.aspx", "butDisplayPage", "Mozilla/4.0 (compatible; MSIE 6.0; Windows NT 5.1)"))
    End Sub

    <Fact>
    Public Sub DisplayPageSendsOtherBrowsersToTheNoFramesPage()
        Assert.Equal("/noframes.htm", Click("FrameSupport.aspx", "butDisplayPage"))
    End Sub

    <Fact>
    Public Sub FramesetPagesAnswer()
        Using c = Client("")
            ' Each frame's src is taken from frames.htm and must itself answer 200.
            Dim frames = Regex.Matches(c.GetStringAsync("frames.htm").Result, "<frame [^>]*src=""([^""]+)""")
            Assert.Equal(2, frames.Count)
            For Each m As Match In frames
                Assert.Equal(HttpStatusCode.OK, c.GetAsync(m.Groups(1).Value).Result.StatusCode)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub ChangeFrameGoesToTheBodyPage()
        Assert.Equal("/body.aspx", Click("WebForm1.aspx", "butChangeFrame"))
    End Sub

    <Fact>
    Public Sub NextPageGoesToTheNextPage()
        Assert.Equal("/body.htm", Click("body.aspx", "butNextPage"))
    End Sub

End Class
