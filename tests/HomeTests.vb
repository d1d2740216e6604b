''' <summary>
''' Checks the home page rendered through the master page. The stylesheet link is read from the HTML
''' and opened to check that it returns CSS. The master's login link is a postback, so its event
''' target is pulled from the encoded __doPostBack call and replayed to reach the login page, where
''' a login is then posted.
''' </summary>
Public Class HomeTests
    <Fact>
    Public Sub HomePageShowsLinksThroughMasterWithBundledStylesheet()
        Dim browser As New Browser
        Dim html = browser.Open("/")
        Assert.Contains("<h1>CRM</h1>", html)
        Assert.Contains("href=""crm_login.aspx""", html)
        Assert.Contains("href=""crm_angebote_muster_login.aspx""", html)
        Assert.Contains("href=""CRM_Main.aspx""", html)
        ' The captured URL keeps its v= token, so opening it fetches exactly the bundle the page
        ' links to.
        Dim css = Regex.Match(html, "<link href=""(/Content/css\?v=[^""]+)""").Groups(1).Value
        Assert.NotEmpty(css)
        Assert.Contains("font-family", browser.Open(css))
    End Sub

    <Fact>
    Public Sub LoginLinkOfMasterOpensLoginPage()
        Dim browser As New Browser
        Dim html = browser.Open("/")
        ' The apostrophes in the __doPostBack call are HTML-encoded as &#39;, so the regex
        ' captures the event target between them.
        Dim target = Regex.Match(html, "__doPostBack\(&#39;([^&]+)&#39;,&#39;&#39;\)"">Login<").Groups(1).Value
        Assert.NotEmpty(target)
        html = browser.PostBack(target, "")
        Assert.EndsWith("/crm_login.aspx", browser.Url.AbsolutePath)
        Assert.Contains("name=""Password1""", html)
        ' The .x and .y pairs are sent the way a browser reports a click on an image button.
        browser.Post("Text1", "hm", "Password1", "geheim1", "ImageButton1.x", "5", "ImageButton1.y", "5")
        Assert.EndsWith("/PX_Vertreterauskunft.aspx", browser.Url.AbsolutePath)
    End Sub
End Class
