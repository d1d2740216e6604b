''' <summary>
''' Covers the prospect form, the sales evaluation, the ticket tree and the calendar. Counter reads
''' the Tan value of KHKTan for KHKAdressen; the prospect tests compare it before and after a post.
''' The sales evaluation posts four period lists and compares every row of
''' hc_tb_umsatzauswertung_temp with Evaluated, once after each of two runs and once after three
''' browsers post in parallel. The tree and calendar tests read the raw HTML with a regex.
''' </summary>
Public Class RemainingPageTests
    Private Shared Function Counter() As Long
        ' Single throws unless exactly one counter row exists.
        Return CLng(Database.Query("TALSATIA-GMBH", "select Tan from KHKTan where Tabelle = 'KHKAdressen'").Single()(0))
    End Function

    <Fact>
    Public Sub ProspectIsStoredUnderTheNextNumberAndListed()
        Dim before = Counter()
        Dim browser As New Browser
        browser.Open("CRM_Interessent.aspx")
        browser.Post("DropDownList1", "Frau", "TextBox1", "Epsilon GmbH", "TextBox4", "Weg 5", "TextBox6", "48143", "TextBox7", "Münster",
                     "RTE1", "Messekontakt", "Button1", "Speichern")
        Dim stored = Database.Query("TALSATIA-GMBH", "select Adresse, Kategorie, Matchcode, Anrede, LieferOrt, Memo from KHKAdressen where Name1 = 'Epsilon GmbH'").Single()
        ' If the counter read 41 before the post, the address is stored under 42 and the counter
        ' then reads 43.
        Assert.Equal(New Object() {before + 1, "INT", "Epsilon GmbH, Münster", "Frau", "Münster", "Messekontakt"}, stored)
        Assert.Equal(before + 2, Counter())
        browser.Open("10_Adressliste.aspx")
        Assert.Contains(browser.GridRows("Grid1"), Function(r) r.Contains("Epsilon GmbH, Münster"))
    End Sub

    <Fact>
    Public Sub ProspectWithoutNameIsRefused()
        Dim before = Counter()
        Dim addresses = Database.Query("TALSATIA-GMBH", "select count(*) from KHKAdressen").Single()(0)
        Dim browser As New Browser
        browser.Open("CRM_Interessent.aspx")
        ' A post with a city but no name must be refused with an alert, without using up a number
        ' or adding an address.
        browser.Post("TextBox1", "", "TextBox7", "Bochum", "Button1", "Speichern")
        Assert.Contains("alert(""Das Feld Name darf nicht leer sein!"");", browser.Html)
        Assert.Equal(before, Counter())
        Assert.Equal(addresses, Database.Query("TALSATIA-GMBH", "select count(*) from KHKAdressen").Single()(0))
    End Sub

    ''' <summary>
    ''' The first two lists give one range of periods and the last two give the range it is compared
    ''' with.
    ''' </summary>
    Private Shared ReadOnly Evaluation As String() = {"DropDownList1", "202501", "DropDownList2", "202502", "DropDownList3", "202601", "DropDownList4", "202602", "Button1", "Auswerten"}
    ''' <summary>
    ''' Each entry follows the column order of Figures; for example, A200 0 D10002 24 48 30 66 holds
    ''' quantity 24 and sales 48 against the comparison values 30 and 66.
    ''' </summary>
    Private Shared ReadOnly Evaluated As String() = {"A100 1 D10001 15 75 8 44", "A100 2 D10003 0 0 3 18", "A200 0 D10002 24 48 30 66", "A300 0 D10003 0 0 2 30"}

    Private Shared Function Figures() As IEnumerable(Of String)
        ' The ordering makes the comparison independent of insert order, and String.Join turns
        ' each row's values into text.
        Return Database.Query("TALSATIA-GMBH", "select Artikel, AuspraegungID, Kunde, Menge, Umsatz, Menge_vgl, Umsatz_vgl " &
            "from hc_tb_umsatzauswertung_temp order by Artikel, AuspraegungID").Select(Function(r) String.Join(" ", r))
    End Function

    <Fact>
    Public Sub SalesEvaluationComparesTwoPeriodRangesFromAnEmptyTable()
        Dim browser As New Browser
        browser.Open("CRM_Umsatzauswertung.aspx")
        ' A second run must give the same four rows, so the table is refilled rather than added
        ' to.
        For run = 1 To 2
            browser.Post(Evaluation)
            Assert.Equal(Evaluated, Figures())
            Assert.Equal(4, browser.GridRows("Grid1").Count)
        Next
    End Sub

    <Fact>
    Public Sub SalesEvaluationsOfUsersAtOnceAreNotMixed()
        Dim browsers = {New Browser, New Browser, New Browser}
        For Each browser In browsers
            browser.Open("CRM_Umsatzauswertung.aspx")
        Next
        ' Three evaluations posted at once must still leave just one set of four rows in the
        ' table.
        Parallel.ForEach(browsers, Sub(browser) browser.Post(Evaluation))
        Assert.Equal(Evaluated, Figures())
    End Sub

    <Fact>
    Public Sub TicketTreeShowsTheChildUnderItsParent()
        Dim browser As New Browser
        browser.Open("CRM_Ticket_Unter_Ticket.aspx")
        ' Each match yields the ticket number and its level as number@level.
        Dim rows = Regex.Matches(browser.Html, "data-level=""(\d)""><td[^>]*>(\d+)<").Select(Function(m) m.Groups(2).Value & "@" & m.Groups(1).Value)
        Assert.Equal({"1@0", "2@1"}, rows)
    End Sub

    <Fact>
    Public Sub CalendarShowsTheCurrentMonth()
        Dim browser As New Browser
        browser.Open("CRM_Kalender.aspx")
        ' The month name uses the German culture, whatever culture the test machine has.
        Assert.Contains("<caption>" & Date.Today.ToString("MMMM yyyy", New Globalization.CultureInfo("de-DE")) & "</caption>", browser.Html)
        Assert.Contains("class=""e-today"">" & Date.Today.Day & "<", browser.Html)
    End Sub
End Class
