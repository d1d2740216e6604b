Public Class LoginTests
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
    <InlineData("hm", "falsch")>
    <InlineData("niemand", "geheim1")>
    Public Sub WrongPasswordOrUnknownUserStaysOnLoginPage(user As String, password As String)
        Dim browser = LogIn(user, password)
        Assert.EndsWith("/crm_login.aspx", browser.Url.AbsolutePath)
        Assert.Contains("alert(""Falsches Kennwort"");", browser.Html)
    End Sub

    <Fact>
    Public Sub MusterLoginOpensOfferTemplatesWithTheUser()
        Dim browser = LogIn("hm", "egal", "crm_angebote_muster_login.aspx")
        Assert.EndsWith("/CRM_Angebote_Muster.aspx", browser.Url.AbsolutePath)
        Assert.Equal("hm", browser.Field("TextBox2"))
    End Sub
End Class
