Imports System.Net
Imports System.Net.Http
Imports Xunit

' Real requests to the site that ./serve runs.
Public Class SiteTests

    ''' <summary>
    ''' Contains both "iPhone" and "Mobile", so the DeviceDetector's "iPhone" and "Mobi" tokens
    ''' match it.
    ''' </summary>
    Private Const IPhone As String = "Mozilla/5.0 (iPhone; CPU iPhone OS 17_0 like Mac OS X) Mobile/15E148"

    Private Shared Function Send(userAgent As String, path As String, Optional form As String = Nothing) As HttpResponseMessage
        ' A form body switches the request from GET to POST; an empty path requests the site root.
        Dim request As New HttpRequestMessage(If(form Is Nothing, HttpMethod.Get, HttpMethod.Post), "http://127.0.0.1:8080/" & path)
        ' Passing Nothing sends no User-Agent header at all, which the last FullSiteIsKept case
        ' relies on.
        If userAgent IsNot Nothing Then request.Headers.Add("User-Agent", userAgent)
        If form IsNot Nothing Then request.Content = New StringContent(form, Nothing, "application/x-www-form-urlencoded")
        ' Redirects are not followed, so tests can check the 302 status and the Location header
        ' themselves.
        Return New HttpClient(New HttpClientHandler With {.AllowAutoRedirect = False}).Send(request)
    End Function

    <Fact>
    Public Sub DesktopBrowserGetsTheHomePage()
        ' This Linux Firefox agent contains none of the DeviceDetector tokens.
        Dim page = Send("Mozilla/5.0 (X11; Linux x86_64) Firefox/120.0", "").Content.ReadAsStringAsync().Result
        Assert.Matches("<title>\s*My Site - Home Page\s*</title>", page)
        ' (?s) lets .* cross line breaks, and the three logos must appear in this order.
        Assert.Matches("(?s)alt=""Obsalia"".*alt=""CydeTec"".*alt=""Dalvevio""", page)
    End Sub

    ' Nokia: flagged by Mono's browser capabilities; iPhone: by the DeviceDetector alone.
    <Theory>
    <InlineData("Nokia6230/2.0 (04.44) Profile/MIDP-2.0 Configuration/CLDC-1.1")>
    <InlineData(IPhone)>
    Public Sub MobileBrowserIsSentToTheMobileSite(userAgent As String)
        Dim response = Send(userAgent, "")
        Assert.Equal(HttpStatusCode.Found, response.StatusCode)
        ' OriginalString keeps the Location exactly as the server sent it, without resolving it
        ' against the request address.
        Assert.Equal("/mobile/default.aspx", response.Headers.Location.OriginalString)
        ' Following the redirect by hand must give 200, so the mobile page is served rather than
        ' redirected again.
        Assert.Equal(HttpStatusCode.OK, Send(userAgent, "mobile/default.aspx").StatusCode)
    End Sub

    ''' <summary>
    ''' Each case must get the full page with 200 instead of a 302: an iPhone with a mobile query
    ''' key, an iPhone posting a view-state field, and a request without a User-Agent.
    ''' </summary>
    <Theory>
    <InlineData(IPhone, "default.aspx?mobile=", Nothing)>
    <InlineData(IPhone, "default.aspx", "__VIEWSTATE=")>
    <InlineData(Nothing, "", Nothing)>
    Public Sub FullSiteIsKept(userAgent As String, path As String, form As String)
        Dim response = Send(userAgent, path, form)
        Assert.Equal(HttpStatusCode.OK, response.StatusCode)
        ' The btnObsalia control marks the full site's markup.
        Assert.Contains("btnObsalia", response.Content.ReadAsStringAsync().Result)
    End Sub

End Class
