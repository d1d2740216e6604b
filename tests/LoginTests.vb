''' <summary>
''' LogIn is the helper other test classes use to start a session, and the tests here check where it
''' lands. It opens a login page and posts the user, the password and an image-button click. It
''' returns the Browser on whatever page results, so callers tell success from failure by Url and
''' Html.
''' </summary>
Public Class LoginTests
    ''' <summary>
    ''' The page defaults to the main login page; the sample login page is passed where needed.
    ''' </summary>
    Friend Shared Function LogIn(user As String, password As String, Optional page As String = "crm_login.aspx") As Browser
        Dim browser As New Browser
        browser.Open(page)
        browser.Post("Text1", user, "Password1", password, "ImageButton1.x", "5", "ImageButton1.y", "5")
        Return browser
    End Function

    <Fact>
    Public Sub RepresentativeLogsInAndSeesOwnName()
        Dim browser = LogIn("hm", "geheim1")
        Assert.EndsWith("/PX_Vertreterauskunft.aspx", browser.Url.AbsolutePath)
        Assert.Equal("Müller, Hans", browser.Field("TextBox1"))
    End Sub

    <Theory>
    <InlineData("hm", "falsch", "crm_login.aspx")>
    <InlineData("niemand", "geheim1", "crm_login.aspx")>
    <InlineData("hm", "falsch", "crm_angebote_muster_login.aspx")>
    Public Sub WrongPasswordOrUnknownUserStaysOnLoginPage(user As String, password As String, page As String)
        Dim browser = LogIn(user, password, page)
        ' A refused login stays on the page it started from and shows an alert instead of
        ' redirecting.
        Assert.EndsWith("/" & page, browser.Url.AbsolutePath)
        Assert.Contains("alert(""Falsches Kennwort"");", browser.Html)
    End Sub
End Class
