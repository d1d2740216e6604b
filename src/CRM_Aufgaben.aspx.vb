' Runs on each page load. It fills two text boxes from the current user and the Adr query
' parameter. It then gives dropdown lists to columns of the grid: address matchcodes from SQL
' Server go to one column, representative CRM abbreviations to two more, and six fixed task
' statuses to another. Each list item is an anonymous object whose value and text hold the same
' string, so the grid stores the shown text itself.
Imports System.Data
Imports System.Data.Common
Imports System.Data.SqlClient
Imports System.Web.UI.WebControls
Imports Syncfusion.JavaScript.Web
Public Class CRM_Aufgaben
    Inherits System.Web.UI.Page

    ''' <summary>
    ''' There is no IsPostBack check, so both queries run again on every postback.
    ''' </summary>
    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        TXTUser.Text = ueb_Benutzer
        ' If the Adr parameter is absent, the text box ends up empty.
        TXTAdresse.Text = Request.QueryString("Adr")

        ' Liste für Matchcode füllen
        Dim datensatz As DataSet
        Dim datenadapter As SqlDataAdapter
        Dim verbindung As SqlConnection
        Dim befehl As SqlCommand
        Dim befehlbuilder As SqlCommandBuilder
        Dim strSQL As String
        Dim x As Integer
        Dim listItems As List(Of Object) = New List(Of Object)()
        ' Rows in the LIEF group are left out, and the sort on matchcode sets the order of the
        ' dropdown.
        strSQL = "select * from khkadressen where [gruppe]<>'LIEF' order by [matchcode]"
        verbindung = New SqlConnection(ConnStringServerDB("server-soft\sqlexpress", "TALSATIA-GMBH"))
        befehl = New SqlCommand(strSQL, verbindung)
        datenadapter = New SqlDataAdapter(befehl)
        datensatz = New DataSet()
        befehlbuilder = New SqlCommandBuilder(datenadapter)
        datenadapter.Fill(datensatz)
        For x = 0 To datensatz.Tables(0).Rows.Count - 1
            listItems.Add(New With {
        Key .value = datensatz.Tables(0).Rows(x)("Matchcode"),
        Key .text = datensatz.Tables(0).Rows(x)("Matchcode")
    })
            Dim listItem As New ListItem(datensatz.Tables(0).Rows(x)("Matchcode"), datensatz.Tables(0).Rows(x)("Matchcode"))
        Next
        verbindung.Close()

        ' Column indexes are zero-based, so this is the fourth grid column.
        Grid1.Columns(3).DataSource = listItems

        Dim vertreterListItems As List(Of Object) = New List(Of Object)()
        strSQL = "select * from khkvertreter order by [user_kuerzelcrm]"
        verbindung = New SqlConnection(ConnStringServerDB("server-soft\sqlexpress", "TALSATIA-GMBH"))
        befehl = New SqlCommand(strSQL, verbindung)
        datenadapter = New SqlDataAdapter(befehl)
        datensatz = New DataSet()
        befehlbuilder = New SqlCommandBuilder(datenadapter)
        datenadapter.Fill(datensatz)
        For x = 0 To datensatz.Tables(0).Rows.Count - 1
            vertreterListItems.Add(New With {
        Key .value = datensatz.Tables(0).Rows(x)("user_kuerzelcrm"),
        Key .text = datensatz.Tables(0).Rows(x)("user_kuerzelcrm")
    })
        Next
        verbindung.Close()
        ' One list object serves both columns, so they offer the same abbreviations.
        Grid1.Columns(1).DataSource = vertreterListItems
        Grid1.Columns(2).DataSource = vertreterListItems

        Dim statusListItems As List(Of Object) = New List(Of Object)()
        statusListItems.Add(New With {
    Key .value = "Entwurf",
    Key .text = "Entwurf"
})
        statusListItems.Add(New With {
    Key .value = "nicht begonnen",
    Key .text = "nicht begonnen"
})
        statusListItems.Add(New With {
    Key .value = "in Bearbeitung",
    Key .text = "in Bearbeitung"
})
        statusListItems.Add(New With {
    Key .value = "Erledigt",
    Key .text = "Erledigt"
})
        statusListItems.Add(New With {
    Key .value = "wartet auf jemand anderen",
    Key .text = "wartet auf jemand anderen"
})
        statusListItems.Add(New With {
   Key .value = "zurückgestellt",
   Key .text = "zurückgestellt"
})
        ' The order of the Add calls above is the order the statuses appear in the dropdown.
        Grid1.Columns(5).DataSource = statusListItems


    End Sub


    Protected Sub auswahl(sender As Object, e As GridEventArgs)

    End Sub

    ''' <summary>
    ''' Builds a SQL Server connection string with credentials taken from the DBUser and DBPassword
    ''' app settings. For example, server a and database b give "data source=a;initial
    ''' catalog=b;user id=…;Password=…;persist security info=False".
    ''' </summary>
    Public Function ConnStringServerDB(ByVal server As String, ByVal database As String) As Object
        Return "data source=" & server _
       + ";initial catalog=" & database _
       + ";user id=" & ConfigurationManager.AppSettings("DBUser") & ";Password=" & ConfigurationManager.AppSettings("DBPassword") _
       + ";persist security info=False"

    End Function


End Class
