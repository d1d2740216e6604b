''' <summary>
''' Drives the editable grid pages through Browser: a test opens a page, checks the dropdown options
''' of the add or edit row, then posts grid commands with fields named Grid1$add$ or Grid1$edit$
''' plus a column. The commands are "insert", "edit:n", "update:n" and "delete:n", where n is a row
''' index taken from GridRows. Some tests check the postback result directly. Others call Open
''' again, so the assertions read what was stored rather than what the postback rendered.
''' </summary>
Public Class EditGridTests
    <Fact>
    Public Sub TaskIsAddedWithChoiceListsThenChangedThenDeleted()
        Dim browser As New Browser
        browser.Open("CRM_Aufgaben.aspx")
        ' The empty first option is the blank choice, which lets the new row leave the field
        ' unset.
        Assert.Equal({"", "as", "hm"}, browser.Options("Grid1$add$Erstellt_von"))
        Assert.Equal({"", "as", "hm"}, browser.Options("Grid1$add$Zugewiesen_an"))
        Assert.Equal({"", "Alpha GmbH, Essen", "Beta AG, Köln", "Gamma KG, Bonn"}, browser.Options("Grid1$add$Adresse"))
        ' Only the number of status options is checked, not their texts.
        Assert.Equal(7, browser.Options("Grid1$add$Status").Count)
        ' Arguments alternate between field name and value; the due date goes in as year-month-day
        ' and is expected back as day.month.year.
        browser.PostBack("Grid1", "insert", "Grid1$add$Erstellt_von", "hm", "Grid1$add$Zugewiesen_an", "as", "Grid1$add$Adresse", "Gamma KG, Bonn",
                         "Grid1$add$Betreff", "Muster senden", "Grid1$add$Status", "in Bearbeitung", "Grid1$add$Faellig", "2026-06-30")
        ' The new row is assumed to be last, so with 5 rows after the insert, added is 4.
        Dim added = browser.GridRows("Grid1").Count - 1
        ' Skip(1) passes over the first cell and compares the next six in insert order.
        Assert.Equal({"hm", "as", "Gamma KG, Bonn", "Muster senden", "in Bearbeitung", "30.06.2026"}, browser.GridRows("Grid1")(added).Skip(1).Take(6))
        browser.PostBack("Grid1", "edit:" & added)
        Assert.Equal("in Bearbeitung", browser.Field("Grid1$edit$Status"))
        browser.PostBack("Grid1", "update:" & added, "Grid1$edit$Status", "Erledigt")
        ' Cell 5 is the status column: after the skipped cell 0 come the two users at 1 and 2, the
        ' address at 3, the subject at 4 and the status at 5.
        Assert.Equal("Erledigt", browser.GridRows("Grid1")(added)(5))
        browser.PostBack("Grid1", "delete:" & added)
        ' After the delete the count equals the old index, which is one row fewer than after the
        ' insert.
        Assert.Equal(added, browser.GridRows("Grid1").Count)
        Assert.DoesNotContain(browser.GridRows("Grid1"), Function(r) r.Contains("Muster senden"))
    End Sub

    <Fact>
    Public Sub CompetitionEntryIsStoredWithACustomerFromTheList()
        Dim browser As New Browser
        browser.Open("CRM_Wettbewerb.aspx")
        Assert.Equal({"", "Alpha GmbH, Essen", "Beta AG, Köln", "Gamma KG, Bonn"}, browser.Options("Grid1$add$Kunde"))
        browser.PostBack("Grid1", "insert", "Grid1$add$Wettbewerber", "Konkurrenz AG", "Grid1$add$Produkt", "Schraube", "Grid1$add$Preis", "9.5",
                         "Grid1$add$Datum", "2026-05-01", "Grid1$add$Kunde", "Alpha GmbH, Essen")
        browser.Open("CRM_Wettbewerb.aspx")
        ' Cell 1 holds the competitor, 3 the price, 5 the date as day.month.year, and 7 the
        ' customer chosen from the list.
        Assert.Contains(browser.GridRows("Grid1"), Function(r) r(1) = "Konkurrenz AG" AndAlso r(3) = "9.5" AndAlso r(5) = "01.05.2026" AndAlso r(7) = "Alpha GmbH, Essen")
    End Sub

    ''' <summary>
    ''' The same insert is checked on two pages that differ only in the name of their text column.
    ''' </summary>
    <Theory>
    <InlineData("CRM_Dokumente.aspx", "Titel")>
    <InlineData("CRM_Kommunikation.aspx", "Betreff")>
    Public Sub AddedRowIsStored(page As String, field As String)
        Dim browser As New Browser
        browser.Open(page)
        ' The address is posted as a short name rather than a full list entry.
        browser.PostBack("Grid1", "insert", "Grid1$add$Adresse", "Beta AG", "Grid1$add$" & field, "Neu über das Raster")
        browser.Open(page)
        Assert.Contains(browser.GridRows("Grid1"), Function(r) r.Contains("Beta AG") AndAlso r.Contains("Neu über das Raster"))
    End Sub

    <Fact>
    Public Sub NewOfferShowsTheAddressAndStoresAPositionForIt()
        Dim browser As New Browser
        ' The Adr query value, with %20 as a URL-encoded space, selects the address whose data
        ' prefills the text boxes.
        browser.Open("CRM_Angebot_neu.aspx?Adr=Beta%20AG")
        Assert.Equal({"Beta AG", "Domplatz 2", "DE", "50667", "Köln", "0221 222222", "info@beta.example"},
                     {"TextBox1", "TextBox4", "TextBox5", "TextBox6", "TextBox7", "TextBox8", "TextBox10"}.Select(Function(f) browser.Field(f)))
        Assert.Equal({"", "Mutter M6", "Schraube M6", "Winkel 90"}, browser.Options("Grid1$add$Artikel"))
        browser.PostBack("Grid1", "insert", "Grid1$add$Adresse", "Beta AG", "Grid1$add$Menge", "3", "Grid1$add$Artikel", "Winkel 90")
        browser.Open("CRM_Angebot_neu.aspx?Adr=Beta%20AG")
        ' Cell 1 holds the address, 2 the quantity and 5 the article.
        Assert.Contains(browser.GridRows("Grid1"), Function(r) r(1) = "Beta AG" AndAlso r(2) = "3" AndAlso r(5) = "Winkel 90")
    End Sub

    <Fact>
    Public Sub NewOfferForAnUnknownAddressLeavesTheFieldsEmpty()
        Dim browser As New Browser
        browser.Open("CRM_Angebot_neu.aspx?Adr=Niemand")
        ' An unmatched Adr value still appears in TXTAdresse, while the address fields stay empty.
        Assert.Equal("Niemand", browser.Field("TXTAdresse"))
        Assert.Equal("", browser.Field("TextBox1"))
        Assert.Equal("", browser.Field("TextBox7"))
    End Sub

    <Fact>
    Public Sub ReportIsChangedInTheGridThroughItsLists()
        Dim browser As New Browser
        browser.Open("CRM_Berichte.aspx")
        browser.PostBack("Grid1", "edit:0")
        ' Blank options are filtered out so that only real entries are compared.
        Assert.Equal({"Alpha GmbH, Essen", "Beta AG, Köln", "Gamma KG, Bonn"}, browser.Options("Grid1$edit$Adresse_Matchcode").Where(Function(o) o <> ""))
        Assert.Equal({"Entwurf", "Fertig", "Nachverfolgung", "geprüft"}, browser.Options("Grid1$edit$Status").Where(Function(o) o <> ""))
        browser.PostBack("Grid1", "update:0", "Grid1$edit$Adresse_Matchcode", "Gamma KG, Bonn", "Grid1$edit$Status", "geprüft")
        browser.Open("CRM_Berichte.aspx")
        ' Skip(3).Take(2) reads the fourth and fifth cells, which hold the changed address and
        ' status.
        Assert.Equal({"Gamma KG, Bonn", "geprüft"}, browser.GridRows("Grid1")(0).Skip(3).Take(2))
    End Sub
End Class
