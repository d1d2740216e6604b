''' <summary>
''' Posts whole forms with Browser.Post and checks the result both on the page and directly in the
''' database through Database.Query. Report holds name and value pairs for a complete report form.
''' Tests append further pairs plus a button pair, and some appended pairs repeat a name already in
''' Report; the expected results assume the later value is the one sent. Tests that need a preset
''' user log in first through LoginTests.LogIn.
''' </summary>
Public Class FormTests
    ''' <summary>
    ''' TextBox1 is left empty so that a save adds a new report instead of changing one.
    ''' </summary>
    Private Shared ReadOnly Report As String() = {"TextBox1", "", "DropDownList1", "as", "DropDownList3", "Beta AG, Köln", "DropDownList2", "Nachverfolgung",
        "Datepicker1", "2026-03-04", "MaskEdit1", "Besuch Beta", "RTE1", "Neue Preise besprochen"}

    <Fact>
    Public Sub NewReportStartsWithUserAndTodayAndEmptyFields()
        Dim browser = LoginTests.LogIn("hm", "geheim1")
        browser.Open("CRM_Berichte.aspx")
        ' Some fields are filled before pressing the new button, so the asserts show that these
        ' are cleared while user and date are preset again.
        browser.Post("DropDownList2", "Fertig", "MaskEdit1", "alt", "RTE1", "alt", "Button1", "Neu")
        Assert.Equal("hm", browser.Field("DropDownList1"))
        Assert.Equal(Date.Today.ToString("yyyy-MM-dd"), browser.Field("Datepicker1"))
        Assert.Equal("", browser.Field("DropDownList2"))
        Assert.Equal("", browser.Field("DropDownList3"))
        Assert.Equal("", browser.Field("MaskEdit1"))
        Assert.Equal("", browser.Field("RTE1"))
    End Sub

    <Fact>
    Public Sub ReportWithoutNumberIsStoredAndShownInTheGrid()
        Dim browser As New Browser
        browser.Open("CRM_Berichte.aspx")
        ' The count is taken before the post, so a stored report shows up as one more row.
        Dim before = browser.GridRows("Grid1").Count
        browser.Post(Report.Concat({"Button2", "Speichern"}).ToArray())
        browser.Open("CRM_Berichte.aspx")
        Assert.Equal(before + 1, browser.GridRows("Grid1").Count)
        ' The new report is expected as the last grid row, with its date shown as day.month.year.
        Assert.Equal({"as", "04.03.2026", "Beta AG, Köln", "Nachverfolgung", "Besuch Beta"}, browser.GridRows("Grid1").Last().Skip(1).Take(5))
        ' The description is not a grid column, so it is read from the database; the highest
        ' Lfd_Nr belongs to the newest report.
        Assert.Equal("Neue Preise besprochen", CStr(Database.Query("CRM_HC", "select Beschreibung from CRM_Berichte order by Lfd_Nr desc").First()(0)))
    End Sub

    <Fact>
    Public Sub ReportWithExistingNumberIsChangedNotAdded()
        Dim browser As New Browser
        browser.Open("CRM_Berichte.aspx")
        Dim before = browser.GridRows("Grid1").Count
        ' TextBox1 set to 1 targets the existing report number 1, which is listed first, so the
        ' count stays the same.
        browser.Post(Report.Concat({"TextBox1", "1", "MaskEdit1", "Geändert", "Button2", "Speichern"}).ToArray())
        browser.Open("CRM_Berichte.aspx")
        Assert.Equal(before, browser.GridRows("Grid1").Count)
        Assert.Equal({"1", "as", "04.03.2026", "Beta AG, Köln", "Nachverfolgung", "Geändert"}, browser.GridRows("Grid1").First().Take(6))
    End Sub

    <Fact>
    Public Sub ReportWithoutDateIsNotStoredAndTheErrorIsShown()
        ' The count is read from the database and not from the grid, because a refused save should
        ' leave the table itself unchanged.
        Dim before = Database.Query("CRM_HC", "select count(*) from CRM_Berichte").Single()(0)
        Dim browser As New Browser
        browser.Open("CRM_Berichte.aspx")
        browser.Post(Report.Concat({"Datepicker1", "", "Button2", "Speichern"}).ToArray())
        ' The error is only checked as the start of a script alert, not by its text.
        Assert.Contains("alert(""", browser.Html)
        Assert.Equal(before, Database.Query("CRM_HC", "select count(*) from CRM_Berichte").Single()(0))
    End Sub

    <Fact>
    Public Sub ReportListsOfferCustomersStatusesAndRepresentatives()
        Dim browser As New Browser
        browser.Open("CRM_Berichte.aspx")
        Assert.Equal({"Alpha GmbH, Essen", "Beta AG, Köln", "Gamma KG, Bonn"}, browser.Options("DropDownList3").Where(Function(o) o <> ""))
        Assert.Equal({"Entwurf", "Fertig", "Nachverfolgung", "geprüft"}, browser.Options("DropDownList2").Where(Function(o) o <> ""))
        Assert.Equal({"as", "hm"}, browser.Options("DropDownList1").Where(Function(o) o <> ""))
    End Sub

    <Fact>
    Public Sub TicketFormPreselectsUserAndCustomerAndOffersItsLists()
        Dim browser = LoginTests.LogIn("hm", "geheim1")
        browser.Open("CRM_AufgabenTickets.aspx?Adr=Beta%20AG")
        Assert.Equal("hm", browser.Field("DropDownList5"))
        Assert.Equal("Beta AG", browser.Field("DropDownList9"))
        Assert.Equal({"Alpha GmbH", "Beta AG", "Gamma KG"}, browser.Options("DropDownList9").Where(Function(o) o <> ""))
        Assert.Equal({"Entwurf", "nicht begonnen", "in Bearbeitung", "Erledigt", "wartet auf jemand anderen", "zurückgestellt"},
                     browser.Options("DropDownList7").Where(Function(o) o <> ""))
        Assert.Equal({"normal", "niedrig", "hoch", "standby"}, browser.Options("DropDownList8").Where(Function(o) o <> ""))
        ' Both sides are converted to Long because SQLite returns count(*) as a boxed Int64 while
        ' Count is an Integer, and unconverted they would not compare equal.
        Assert.Equal(CLng(Database.Query("CRM_HC", "select count(*) from CRM_Tickets").Single()(0)), CLng(browser.GridRows("Grid1").Count))
        ' After the save, the changed selections must survive the round trip.
        browser.Post("DropDownList5", "as", "DropDownList9", "Gamma KG", "TXTAdresse", "Gamma KG", "speichern0", "Speichern")
        Assert.Equal({"as", "Gamma KG", "Gamma KG"}, {"DropDownList5", "DropDownList9", "TXTAdresse"}.Select(Function(f) browser.Field(f)))
    End Sub
End Class
