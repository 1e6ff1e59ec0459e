Imports System.Net
Imports System.Net.Http
Imports System.Text.RegularExpressions
Imports Xunit

' Requests the started site (SITE_URL, http://127.0.0.1:8080 when unset) with the rows of data.sql.
Public Class PageTests
    ''' <summary>
    ''' Both tests request tournament 10 of championship 1.
    ''' </summary>
    Private ReadOnly PageUrl As String = If(Environment.GetEnvironmentVariable("SITE_URL"), "http://127.0.0.1:8080") & "/Replicar_Equipos.aspx?cam=1&tor=10"
    ''' <summary>
    ''' Redirects are not followed, so the 302 and its Location header stay visible.
    ''' </summary>
    Private ReadOnly Client As New HttpClient(New HttpClientHandler With {.AllowAutoRedirect = False})

    <Fact>
    Public Sub ListsTheOtherTeamTournamentsOfTheChampionship()
        Dim html = Client.GetStringAsync(PageUrl).Result
        Assert.Contains("Campeonato Apertura", html)
        Assert.Contains("La bajada del Apertura", html)
        ' These expectations require the page to HTML-encode names that contain tags.
        Assert.Contains("Replicar equipos del torneo Torneo &lt;b&gt;Diez&lt;/b&gt;", html)
        Assert.Contains("<td class=""Lista"">Torneo &lt;b&gt;Once&lt;/b&gt;</td><td class=""Lista"">Descripcion &lt;i&gt;once&lt;/i&gt;</td>", html)
        Assert.Contains("<td class=""Lista"">--</td><td class=""Lista"">Descripcion doce</td>", html)
        ' Collects the tor2 values of the replicate links in page order, and the pattern expects
        ' ampersands encoded as &amp;.
        Dim links = Regex.Matches(html, "Replicar\.aspx\?tipo=Equipos&amp;cam=1&amp;tor=10&amp;tor2=(\d+)").Select(Function(m) m.Groups(1).Value)
        ' Only tournaments 11 and 12 are expected, in that order, and tournament 10 itself is not
        ' listed.
        Assert.Equal({"11", "12"}, links)
    End Sub

    <Fact>
    Public Sub ButtonRedirectsToEliminatorias()
        Dim html = Client.GetStringAsync(PageUrl).Result
        Dim form As New Dictionary(Of String, String) From {{"Button1", "Volver"}}
        ' The postback reuses the hidden view state and event validation fields read from the GET
        ' response.
        For Each name In {"__VIEWSTATE", "__EVENTVALIDATION"}
            form(name) = Regex.Match(html, "id=""" & name & """ value=""([^""]*)""").Groups(1).Value
        Next
        Dim answer = Client.PostAsync(PageUrl, New FormUrlEncodedContent(form)).Result
        Assert.Equal(HttpStatusCode.Found, answer.StatusCode)
        Assert.EndsWith("/Eliminatorias_Equipos.aspx?cam=1&tor=10", answer.Headers.Location.ToString())
    End Sub
End Class
