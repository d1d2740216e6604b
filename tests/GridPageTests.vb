''' <summary>
''' Checks read-only list pages by reading grid cells, option lists and raw HTML from Browser. On
''' the page reached after login, filtering and grouping are grid postbacks with an empty command.
''' The filter text goes in Grid1$filter$ plus a column and the group column in Grid1$group. Group
''' captions are read from the HTML with a regex, because GridRows returns the data rows.
''' </summary>
Public Class GridPageTests
    <Fact>
    Public Sub RepresentativeSeesOnlyOwnSalesFilteredGroupedAndReloaded()
        Dim browser = LoginTests.LogIn("hm", "geheim1")
        ' These rows come from the page the login lands on.
        Dim rows = browser.GridRows("Grid1")
        Assert.Equal(4, rows.Count)
        ' Every row must carry the name of the logged-in representative.
        Assert.All(rows, Sub(r) Assert.Contains("Müller, Hans", r))
        ' Lowercase filter text is expected to match the capitalized matchcode, leaving one row
        ' whose cell 12 holds the customer.
        browser.PostBack("Grid1", "", "Grid1$filter$Kunde_Matchcode", "gamma")
        Assert.Equal("Gamma KG, Bonn", Assert.Single(browser.GridRows("Grid1"))(12))
        ' Clearing the filter and grouping by customer gives two groups for the four rows.
        browser.PostBack("Grid1", "", "Grid1$filter$Kunde_Matchcode", "", "Grid1$group", "Kunde_Matchcode")
        ' The regex captures the text of the first cell of each group caption row, in the form
        ' column: value.
        Assert.Equal({"Kunde_Matchcode: Alpha GmbH, Essen", "Kunde_Matchcode: Gamma KG, Bonn"},
                     Regex.Matches(browser.Html, "e-groupcaption""><td[^>]*>([^<]*)<").Select(Function(m) m.Groups(1).Value))
        ' A plain form post with the button reloads the page, and all four rows come back despite
        ' the posted filter text.
        browser.Post("Grid1$filter$Kunde_Matchcode", "gamma", "Button1", "Aktualisieren")
        Assert.EndsWith("/PX_Vertreterauskunft.aspx", browser.Url.AbsolutePath)
        Assert.Equal(4, browser.GridRows("Grid1").Count)
    End Sub

    <Fact>
    Public Sub MusterLoginShowsUserAndArticles()
        Dim browser = LoginTests.LogIn("hm", "geheim1", "crm_angebote_muster_login.aspx")
        Assert.EndsWith("/CRM_Angebote_Muster.aspx", browser.Url.AbsolutePath)
        Assert.Equal("hm", browser.Field("TextBox2"))
        Assert.Equal(3, browser.GridRows("Grid1").Count)
        Assert.Contains(browser.GridRows("Grid1"), Function(r) r.Contains("Schraube M6"))
    End Sub

    <Fact>
    Public Sub ControlCenterShowsUserAndLinksToEveryPage()
        Dim browser = LoginTests.LogIn("hm", "geheim1")
        browser.Open("CRM_Main.aspx")
        Assert.Equal("hm", browser.Field("TXTUser"))
        For Each page In {"CRM_Main", "Kunden", "10_Adressliste", "CRM_Interessent", "CRM_Angebot_neu", "crm_angebote_muster_login",
                          "CRM_Kalender", "CRM_Aufgaben", "CRM_AufgabenTickets", "CRM_Ticket_Unter_Ticket", "CRM_Berichte",
                          "CRM_Lagerauskunft", "kd_auskunft_positionen", "CRM_Umsatzauswertung", "PX_Vertreterauskunft",
                          "CRM_Dokumente", "CRM_Wettbewerb", "CRM_Kommunikation"}
            Assert.Contains("href=""" & page & ".aspx""", browser.Html)
        Next
    End Sub

    <Fact>
    Public Sub CustomersListReactsToClickSelectionAndDoubleClick()
        Dim browser As New Browser
        browser.Open("Kunden.aspx")
        Assert.Equal({"Alpha GmbH, Essen", "Beta AG, Köln", "Gamma KG, Bonn"}, browser.GridRows("Grid1").Select(Function(r) r(0)))
        ' click:1 targets the second row; the handler writes the current time into TextBox1 and
        ' emits two alerts.
        browser.PostBack("Grid1", "click:1")
        Dim shown As Date
        ' The field text is passed as the failure message, so a time that does not parse is shown.
        Assert.True(Date.TryParse(browser.Field("TextBox1"), shown), browser.Field("TextBox1"))
        ' A window of five minutes either side tolerates delay between the page and the test.
        Assert.InRange(shown, Now.AddMinutes(-5), Now.AddMinutes(5))
        Assert.Contains("alert(""Test"");", browser.Html)
        Assert.Contains("alert(""aöslkdjföasldkföaslkdjf"");", browser.Html)
        ' A double click overwrites the time with a fixed text.
        browser.PostBack("Grid1", "dblclick:1")
        Assert.Equal("Klick", browser.Field("TextBox1"))
    End Sub

    <Fact>
    Public Sub AddressListShowsAllAddresses()
        Dim browser As New Browser
        browser.Open("10_Adressliste.aspx")
        ' The fourth matchcode is left out of the route planner, so this list is the one that must
        ' show it.
        For Each matchcode In {"Alpha GmbH, Essen", "Beta AG, Köln", "Gamma KG, Bonn", "Delta, Dortmund"}
            Assert.Contains(browser.GridRows("Grid1"), Function(r) r.Contains(matchcode))
        Next
    End Sub

    <Fact>
    Public Sub CustomerPositionsShowOnlyThatCustomer()
        Dim browser As New Browser
        ' A short name in Adr selects the matching customer, whose rows show the full matchcode
        ' with city.
        browser.Open("kd_auskunft_positionen.aspx?Adr=Alpha%20GmbH")
        Assert.Equal("Alpha GmbH", browser.Field("TXTAdresse"))
        Dim rows = browser.GridRows("Grid1")
        Assert.Equal(3, rows.Count)
        Assert.All(rows, Sub(r) Assert.Contains("Alpha GmbH, Essen", r))
    End Sub

    <Theory>
    <InlineData("CRM_Lagerauskunft.aspx")>
    <InlineData("Lagerauskunft.aspx")>
    Public Sub StockPagesListStockPerArticleAndPlace(page As String)
        Dim browser As New Browser
        browser.Open(page)
        ' Cells 0, 2 and 3 are joined with spaces; for example, the first expected row pairs
        ' article A100 and place L01 with the figure 120.
        Assert.Equal({"A100 L01 120", "A100 L02 30", "A200 L01 500", "A300 L03 12"},
                     browser.GridRows("Grid1").Select(Function(r) r(0) & " " & r(2) & " " & r(3)))
    End Sub

    <Fact>
    Public Sub RoutePlannerListsCustomerAddressesAndRepresentatives()
        Dim browser As New Browser
        browser.Open("CRM_Routenplaner.aspx")
        Assert.Contains(browser.GridRows("Grid1"), Function(r) r.Contains("Alpha GmbH") AndAlso r.Contains("Hauptstraße 1") AndAlso r.Contains("Essen"))
        Assert.DoesNotContain(browser.GridRows("Grid1"), Function(r) r.Contains("Delta"))
        ' Grid2 is a second grid on the same page.
        Assert.Equal(2, browser.GridRows("Grid2").Count)
        Assert.Contains(browser.GridRows("Grid2"), Function(r) r.Contains("Schmidt, Anna"))
    End Sub
End Class
