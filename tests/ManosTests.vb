Imports System.Net
Imports System.Net.Http
Imports System.Text.RegularExpressions
Imports Xunit

' Runs against the site that "bash serve test" starts at 127.0.0.1:8080.
Public Class ManosTests
    ''' <summary>
    ''' Each row pairs a link's postback target with the path it is expected to redirect to.
    ''' </summary>
    <Theory>
    <InlineData("lbu_Apelaciones", "/Apelaciones.aspx")>
    <InlineData("lbu_Remates", "/ProblemaRemates.aspx")>
    <InlineData("lbu_ManoMaestro", "/ManosMaestras.aspx")>
    Public Sub LinkLandsOnItsSection(link As String, section As String)
        ' Redirects are off so the 302 and its Location header can be checked rather than
        ' followed.
        Dim client As New HttpClient(New HttpClientHandler With {.AllowAutoRedirect = False}) With {
            .BaseAddress = New Uri("http://127.0.0.1:8080/")}
        Dim page = client.GetStringAsync("manos.aspx").Result
        Dim fields As New Dictionary(Of String, String)
        ' This collects the double-underscore hidden fields, such as __VIEWSTATE, so the post
        ' replays the page's state.
        For Each m As Match In Regex.Matches(page, "name=""(__\w+)"" id=""\w+"" value=""([^""]*)""")
            fields(m.Groups(1).Value) = m.Groups(2).Value
        Next
        ' Setting __EVENTTARGET makes the server handle the post as a click on that link.
        fields("__EVENTTARGET") = link
        Dim answer = client.PostAsync("manos.aspx", New FormUrlEncodedContent(fields)).Result
        Assert.Equal(HttpStatusCode.Found, answer.StatusCode)
        ' The raw Location string is compared, so the exact relative path must match.
        Assert.Equal(section, answer.Headers.Location.OriginalString)
        Assert.Equal(HttpStatusCode.OK, client.GetAsync(section).Result.StatusCode)
    End Sub
End Class
