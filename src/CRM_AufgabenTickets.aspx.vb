' Fills the selection lists of a task-ticket page. Customers come from khkadressen, excluding
' group LIEF. Representatives come from khkvertreter, and status and priority use fixed lists.
' Page_Load turns each source into a list of anonymous objects with identical text and value and
' assigns it as a dropdown's DataSource. ConnStringServerDB supplies the connection string for
' both queries.
Imports System.Web.Services
Imports System.Data
Imports System.Data.Common
Imports System.Data.SqlClient
Imports System.Web.UI.WebControls

Imports Syncfusion.JavaScript.Web
Public Class CRM_AufgabenTickets
    Inherits System.Web.UI.Page

    ''' <summary>
    ''' Runs on every request, postbacks included, so the lists are rebuilt each time; the user and
    ''' address fields are set from the query string on the first request only.
    ''' </summary>
    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        If Not IsPostBack Then
            TXTUser.Text = ueb_Benutzer
            TXTAdresse.Text = Request.QueryString("Adr")

            ' Preselection only hits an item if the user value equals a user_kuerzelcrm code
            ' exactly, and the Adr parameter equals a customer's Name1, since those are the item
            ' values assigned below.
            DropDownList5.Value = TXTUser.Text
            DropDownList9.Value = TXTAdresse.Text
        End If

        Dim DropdataKunden As New List(Of Object)()
        Dim i As Integer

        Dim strSQL As String
        Dim MyDataset As DataSet
        Dim MyDataAdapter As SqlDataAdapter
        Dim MySqlConnection As SqlConnection
        Dim MySQLCommand As SqlCommand
        Dim MyCommandBuilder As SqlCommandBuilder

        'Kundendaten
        strSQL = "select * from khkadressen where [gruppe]<>'LIEF' order by [matchcode]"
        MySqlConnection = New SqlConnection(ConnStringServerDB("dbserver.example\sqlexpress", "KUNDENDB"))
        MySQLCommand = New SqlCommand(strSQL, MySqlConnection)
        MyDataAdapter = New SqlDataAdapter(MySQLCommand)
        MyDataset = New DataSet()
        MyCommandBuilder = New SqlCommandBuilder(MyDataAdapter)
        ' Fill opens the closed connection itself and closes it again when done, so the Close call
        ' afterwards has nothing left to release.
        MyDataAdapter.Fill(MyDataset)
        For i = 0 To MyDataset.Tables(0).Rows.Count - 1
            ' Rows with NULL Name1 are skipped. Text and value are both Name1, so two customers
            ' named alike give two entries with the same value that cannot be told apart.
            If Not IsDBNull(MyDataset.Tables(0).Rows(i).Item("Name1")) Then
                DropdataKunden.Add(New With {.text = MyDataset.Tables(0).Rows(i).Item("Name1"), .value = MyDataset.Tables(0).Rows(i).Item("Name1")})
            End If

        Next
        MySqlConnection.Close()
        DropDownList9.DataSource = DropdataKunden

        Dim DropdataVertreter As New List(Of Object)()
        'Vertreterdaten
        strSQL = "select * from khkvertreter order by [user_kuerzelcrm]"
        MySqlConnection = New SqlConnection(ConnStringServerDB("dbserver.example\sqlexpress", "KUNDENDB"))
        MySQLCommand = New SqlCommand(strSQL, MySqlConnection)
        MyDataAdapter = New SqlDataAdapter(MySQLCommand)
        MyDataset = New DataSet()
        MyCommandBuilder = New SqlCommandBuilder(MyDataAdapter)
        MyDataAdapter.Fill(MyDataset)
        For i = 0 To MyDataset.Tables(0).Rows.Count - 1
            ' Unlike the customer loop, there is no NULL check here, so each representative row
            ' yields an entry.
            DropdataVertreter.Add(New With {.text = MyDataset.Tables(0).Rows(i).Item("user_kuerzelcrm"), .value = MyDataset.Tables(0).Rows(i).Item("user_kuerzelcrm")})

        Next
        MySqlConnection.Close()
        DropDownList5.DataSource = DropdataVertreter
        ' Both representative dropdowns share the same list instance.
        DropDownList6.DataSource = DropdataVertreter

        'Status 
        Dim DDListStatus As New List(Of Object)()
        ' The stored value is the German label itself, so any code comparing status must use these
        ' exact strings.
        DDListStatus.Add(New With {.text = "Entwurf", .value = "Entwurf"})
        DDListStatus.Add(New With {.text = "nicht begonnen", .value = "nicht begonnen"})
        DDListStatus.Add(New With {.text = "in Bearbeitung", .value = "in Bearbeitung"})
        DDListStatus.Add(New With {.text = "Erledigt", .value = "Erledigt"})
        DDListStatus.Add(New With {.text = "wartet auf jemand anderen", .value = "wartet auf jemand anderen"})
        DDListStatus.Add(New With {.text = "zurückgestellt", .value = "zurückgestellt"})
        DropDownList7.DataSource = DDListStatus

        'Priorität
        Dim DDListPrioritaet As New List(Of Object)()
        ' List order is display order, so "normal" comes first, ahead of "niedrig".
        DDListPrioritaet.Add(New With {.text = "normal", .value = "normal"})
        DDListPrioritaet.Add(New With {.text = "niedrig", .value = "niedrig"})
        DDListPrioritaet.Add(New With {.text = "hoch", .value = "hoch"})
        DDListPrioritaet.Add(New With {.text = "standby", .value = "standby"})
        DropDownList8.DataSource = DDListPrioritaet


    End Sub
    ''' <summary>
    ''' Has no As clause, so it returns Object. For server S and database D it yields "data
    ''' source=S;initial catalog=D;user id=…;Password=…;persist security info=False", with the
    ''' credentials read from the DBUser and DBPassword app settings.
    ''' </summary>
    Public Function ConnStringServerDB(ByVal server As String, ByVal database As String)
        Return "data source=" + server + ";" +
                        "initial catalog=" + database + ";" +
                        "user id=" + ConfigurationManager.AppSettings("DBUser") + ";" + "Password=" + ConfigurationManager.AppSettings("DBPassword") + ";persist security info=False"
    End Function

    Protected Sub speichern0_Click(Sender As Object, e As ButtonEventArgs) Handles speichern0.Click

    End Sub
End Class
