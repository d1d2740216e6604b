' Saves a new prospect address from the page's form into the khkadressen table. On the button
' click, the name field is checked, then the counter row for KHKAdressen in khktan is read and
' advanced, and its value plus one becomes the new row's address number. A second adapter loads
' khkadressen, appends one row filled from the form controls and writes it back.
' ConnStringServerDB builds both connections.
Imports System.Data.SqlClient
Imports Syncfusion.JavaScript.Web
Public Class CRM_Interessent
    Inherits System.Web.UI.Page

    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

    End Sub

    Protected Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim DataSet As DataSet
        Dim DataRow As DataRow
        Dim SQLAdapter As SqlDataAdapter
        Dim SQLConnection As SqlConnection
        Dim SQLCommand As SqlCommand
        Dim SQLCommandBuilder As SqlCommandBuilder
        Dim SQLString As String
        Dim tanmax As Integer


        ' An empty name stops the save before any database access, so no counter number is used
        ' up.
        If TextBox1.Text = "" Or IsDBNull(TextBox1.Text) Then
            MsgBox("Das Feld Name darf nicht leer sein!", , "CRM")
            Exit Sub
        End If

        SQLString = "select * from khktan where [tabelle]='KHKAdressen'"
        SQLConnection = New SqlClient.SqlConnection(ConnStringServerDB("dbserver.example\sqlexpress", "TALSATIA-GMBH"))
        SQLCommand = New SqlClient.SqlCommand(SQLString, SQLConnection)
        SQLAdapter = New SqlClient.SqlDataAdapter(SQLCommand)
        DataSet = New DataSet
        SQLCommandBuilder = New SqlClient.SqlCommandBuilder(SQLAdapter)
        ' The command builder supplies the update command that Update uses to write the changed
        ' counter back.
        SQLAdapter.Fill(DataSet)
        If DataSet.Tables(0).Rows.Count > 0 Then
            ' With tan 100 the new address gets 101 and the counter is stored as 102; if no
            ' counter row exists, tanmax keeps its default 0.
            tanmax = DataSet.Tables(0).Rows(0).Item("tan") + 1
            DataSet.Tables(0).Rows(0).Item("tan") = DataSet.Tables(0).Rows(0).Item("tan") + 2
            SQLAdapter.Update(DataSet)
        End If
        SQLConnection.Close()
        SQLString = "select * from khkadressen"
        SQLConnection = New SqlClient.SqlConnection(ConnStringServerDB("dbserver.example\sqlexpress", "TALSATIA-GMBH"))
        SQLCommand = New SqlClient.SqlCommand(SQLString, SQLConnection)
        SQLAdapter = New SqlClient.SqlDataAdapter(SQLCommand)
        DataSet = New DataSet
        SQLCommandBuilder = New SqlClient.SqlCommandBuilder(SQLAdapter)
        ' The whole address table is loaded only so that NewRow gets its schema and Update can
        ' insert the row.
        SQLAdapter.Fill(DataSet)

        DataRow = DataSet.Tables(0).NewRow()
        DataRow.Item("adresse") = tanmax
        DataRow.Item("mandant") = 1
        DataRow.Item("kategorie") = "INT"

        ' The match code joins name and city, e.g. "Muster, Berlin".
        DataRow.Item("matchcode") = TextBox1.Text & ", " & TextBox7.Text
        DataRow.Item("anrede") = DropDownList1.Text
        DataRow.Item("name1") = TextBox1.Text
        DataRow.Item("name2") = TextBox2.Text
        DataRow.Item("lieferzusatz") = TextBox3.Text
        DataRow.Item("lieferstrasse") = TextBox4.Text
        DataRow.Item("lieferland") = TextBox5.Text
        DataRow.Item("lieferplz") = TextBox6.Text
        DataRow.Item("lieferort") = TextBox7.Text
        DataRow.Item("telefon") = TextBox8.Text
        DataRow.Item("telefax") = TextBox9.Text
        DataRow.Item("email") = TextBox10.Text
        DataRow.Item("homepage") = TextBox11.Text
        DataRow.Item("memo") = RTE1.Value

        DataSet.Tables(0).Rows.Add(DataRow)
        SQLAdapter.Update(DataSet)
        SQLConnection.Close()
    End Sub

    ''' <summary>
    ''' Credentials come from the DBUser and DBPassword app settings; server and database are passed
    ''' in.
    ''' </summary>
    Function ConnStringServerDB(ByVal server As String, ByVal database As String) 'Serververbindung herstellen mit MS-SQL

        Return "data source=" + server & ";" & "initial catalog=" + database + ";" & "user id=" & ConfigurationManager.AppSettings("DBUser") & ";Password=" & ConfigurationManager.AppSettings("DBPassword") & ";persist security info=False"

    End Function
End Class
