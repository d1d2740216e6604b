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

            DropDownList5.Value = TXTUser.Text
            ' The customer list uses Name1 as its value, so the Adr parameter only preselects an entry
            ' when it equals a customer's Name1 exactly.
            DropDownList9.Value = TXTAdresse.Text
        End If

        Dim Dropdata As New List(Of Object)()
        Dim Listitem As New ListItem("", "")
        Dim Listitem2 As ListItem
        Dim i As Integer

        Dim strSQL As String
        Dim MyDataset As DataSet
        Dim MyDatarow As DataRow
        Dim MyDataAdapter As SqlDataAdapter
        Dim MySqlConnection As SqlConnection
        Dim MySQLCommand As SqlCommand
        Dim MyCommandBuilder As SqlCommandBuilder
        Dim objDataReader As SqlDataReader

        'Kundendaten
        strSQL = "select * from khkadressen where [gruppe]<>'LIEF' order by [matchcode]"
        MySqlConnection = New SqlConnection(ConnStringServerDB("dbserver.example\sqlexpress", "KUNDENDB"))
        MySQLCommand = New SqlCommand(strSQL, MySqlConnection)
        MyDataAdapter = New SqlDataAdapter(MySQLCommand)
        MyDataset = New DataSet()
        MyCommandBuilder = New SqlCommandBuilder(MyDataAdapter)
        ' Fill opens the closed connection itself and closes it again when done.
        MyDataAdapter.Fill(MyDataset)
        For i = 0 To MyDataset.Tables(0).Rows.Count - 1
            ' Rows with a null Name1 are skipped. Customers sharing a name appear twice with the
            ' same value and cannot be told apart.
            If Not IsDBNull(MyDataset.Tables(0).Rows(i).Item("Name1")) Then
                Dropdata.Add(New With {.text = MyDataset.Tables(0).Rows(i).Item("Name1"), .value = MyDataset.Tables(0).Rows(i).Item("Name1")})
            End If

        Next
        MySqlConnection.Close()
        DropDownList9.DataSource = Dropdata

        Dim Dropdata2 As New List(Of Object)()
        'Vertreterdaten
        strSQL = "select * from khkvertreter order by [user_kuerzelcrm]"
        MySqlConnection = New SqlConnection(ConnStringServerDB("dbserver.example\sqlexpress", "KUNDENDB"))
        MySQLCommand = New SqlCommand(strSQL, MySqlConnection)
        MyDataAdapter = New SqlDataAdapter(MySQLCommand)
        MyDataset = New DataSet()
        MyCommandBuilder = New SqlCommandBuilder(MyDataAdapter)
        MyDataAdapter.Fill(MyDataset)
        For i = 0 To MyDataset.Tables(0).Rows.Count - 1
            ' Unlike the customer list, null codes are not filtered out.
            Dropdata2.Add(New With {.text = MyDataset.Tables(0).Rows(i).Item("user_kuerzelcrm"), .value = MyDataset.Tables(0).Rows(i).Item("user_kuerzelcrm")})

        Next
        MySqlConnection.Close()
        DropDownList5.DataSource = Dropdata2
        ' Both representative dropdowns are bound to the same list.
        DropDownList6.DataSource = Dropdata2

        'Status 
        Dim DDListX As New List(Of Object)()
        DDListX.Add(New With {.text = "Entwurf", .value = "Entwurf"})
        DDListX.Add(New With {.text = "nicht begonnen", .value = "nicht begonnen"})
        DDListX.Add(New With {.text = "in Bearbeitung", .value = "in Bearbeitung"})
        DDListX.Add(New With {.text = "Erledigt", .value = "Erledigt"})
        DDListX.Add(New With {.text = "wartet auf jemand anderen", .value = "wartet auf jemand anderen"})
        DDListX.Add(New With {.text = "zurückgestellt", .value = "zurückgestellt"})
        DropDownList7.DataSource = DDListX

        'Priorität
        Dim DDListY As New List(Of Object)()
        DDListY.Add(New With {.text = "normal", .value = "normal"})
        DDListY.Add(New With {.text = "niedrig", .value = "niedrig"})
        DDListY.Add(New With {.text = "hoch", .value = "hoch"})
        DDListY.Add(New With {.text = "standby", .value = "standby"})
        DropDownList8.DataSource = DDListY


    End Sub
    Public Function ConnStringServerDB(ByVal server As String, ByVal database As String)
        ' persist security info=False keeps the password out of ConnectionString once the
        ' connection has been opened.
        Return "data source=" + server + ";" +
                        "initial catalog=" + database + ";" +
                        "user id=" + ConfigurationManager.AppSettings("DBUser") + ";" + "Password=" + ConfigurationManager.AppSettings("DBPassword") + ";persist security info=False"
    End Function

    Protected Sub speichern0_Click(Sender As Object, e As ButtonEventArgs) Handles speichern0.Click

    End Sub
End Class
