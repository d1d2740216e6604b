Public Class HomeTests
    <Fact>
    Public Sub HomePageShowsLinksThroughMasterWithBundledStylesheet()
        Dim browser As New Browser
        Dim html = browser.Open("/")
        Assert.Contains("<h1>CRM</h1>", html)
        Assert.Contains("href=""crm_login.aspx""", html)
        Assert.Contains("href=""crm_angebote_muster_login.aspx""", html)
        Assert.Contains("href=""CRM_Main.aspx""", html)
        Dim css = Regex.Match(html, "<link href=""(/Content/css\?v=[^""]+)""").Groups(1).Value
        Assert.NotEmpty(css)
        Assert.Contains("font-family", browser.Open(css))
    End Sub
End Class
