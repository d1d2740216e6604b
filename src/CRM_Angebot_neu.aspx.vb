' Prefills a page from the database: the query string value "Adr" is matched against address
' names, and the first matching row fills the name, delivery and contact text boxes. All article
' matchcodes, sorted, then become the choices offered in one grid column. Each of the two queries
' opens its own connection, built by ConnStringServerDB, and closes it after filling.
Imports System.Data.SqlClient
Imports System.Web.UI.WebControls

Public Class CRM_Angebot_neu
    Inherits System.Web.UI.Page

    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        TXTUser.Text = ueb_Benutzer
        TXTAdresse.Text = Request.QueryString("Adr")

        Dim da As SqlDataAdapter
        Dim ds As DataSet
        Dim command As SqlCommand
        Dim conn As SqlConnection
        Dim cb As SqlCommandBuilder
        Dim sql As String

        Dim i As Integer

        ' From here on, any failing statement is skipped and the next one runs, so a failed query
        ' or a null column leaves controls unset instead of stopping the page.
        On Error Resume Next

        sql = "select * from khkadressen where [name1]=@name1"
        conn = New SqlConnection(ConnStringServerDB("dbserver.example\sqlexpress", "TALSATIA-GMBH"))
        command = New SqlCommand(sql, conn)
        command.Parameters.AddWithValue("@name1", TXTAdresse.Text)
        da = New SqlDataAdapter(command)
        ds = New DataSet()
        cb = New SqlCommandBuilder(da)
        da.Fill(ds)

        If ds.Tables(0).Rows.Count > 0 Then
            TextBox1.Text = ds.Tables(0).Rows(0)("Name1")
            TextBox2.Text = ds.Tables(0).Rows(0)("Name2")
            TextBox4.Text = ds.Tables(0).Rows(0)("Lieferstrasse")
            TextBox5.Text = ds.Tables(0).Rows(0)("Lieferland")
            TextBox6.Text = ds.Tables(0).Rows(0)("LieferPLZ")
            TextBox7.Text = ds.Tables(0).Rows(0)("Lieferort")
            TextBox8.Text = ds.Tables(0).Rows(0)("Telefon")
            TextBox9.Text = ds.Tables(0).Rows(0)("Telefax")
            TextBox10.Text = ds.Tables(0).Rows(0)("EMail")
            TextBox11.Text = ds.Tables(0).Rows(0)("Homepage")

        End If

        conn.Close()


        Dim artikelListe As New List(Of Object)()

        sql = "select * from khkartikel order by [matchcode]"
        conn = New SqlConnection(ConnStringServerDB("dbserver.example\sqlexpress", "TALSATIA-GMBH"))
        command = New SqlCommand(sql, conn)
        da = New SqlDataAdapter(command)
        ds = New DataSet()
        cb = New SqlCommandBuilder(da)
        da.Fill(ds)

        For i = 0 To ds.Tables(0).Rows.Count - 1
            ' Each entry carries the matchcode as both its value and its displayed text.
            artikelListe.Add(New With {.value = ds.Tables(0).Rows(i)("matchcode"), .text = ds.Tables(0).Rows(i)("matchcode")})

        Next
        conn.Close()


        Grid1.Columns(5).DataSource = artikelListe


    End Sub


    Function ConnStringServerDB(server As String, database As String)

        ' Credentials come from the DBUser and DBPassword app settings; persist security
        ' info=False keeps the password out of the connection's ConnectionString once it is
        ' opened.
        Return "data source=" & server & ";initial catalog=" & database & ";user id=" & ConfigurationManager.AppSettings("DBUser") & ";Password=" & ConfigurationManager.AppSettings("DBPassword") & ";persist security info=False"
    End Function

End Class
