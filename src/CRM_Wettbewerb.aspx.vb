' On each page load, reads every address row whose group is not LIEF, sorted by matchcode, and
' binds the matchcodes to the eighth grid column as its data source. The connection string joins a
' fixed server and database with a user and password read from application settings.
Imports System.Data.SqlClient
Imports System.Web
Imports System.Web.UI
Imports System.Web.UI.WebControls

Public Class CRM_Wettbewerb
    Inherits System.Web.UI.Page

    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim kundenListe As New List(Of Object)()
        Dim SqLString As String = "select * from khkadressen where [gruppe]<>'LIEF' order by [matchcode]"
        Dim DbConnection As New SqlClient.SqlConnection(ConnStringServerDB("dbserver.example\sqlexpress", "TALSATIA-GMBH"))
        Dim SqlCommand As New SqlClient.SqlCommand(SqLString, DbConnection)
        Dim SqlAdapter As New SqlClient.SqlDataAdapter(SqlCommand)
        Dim DsKunden As New DataSet
        Dim SqlBuilder As New SqlClient.SqlCommandBuilder(SqlAdapter)
        ' Fill opens the connection itself when it is closed and closes it again afterwards.
        SqlAdapter.Fill(DsKunden)
        Dim j As Integer
        For j = 0 To DsKunden.Tables(0).Rows.Count - 1
            ' The matchcode serves as both display text and value, so the column shows and stores
            ' the same string.
            kundenListe.Add(New With {Key .text = DsKunden.Tables(0).Rows(j)("Matchcode"), Key .value = DsKunden.Tables(0).Rows(j)("Matchcode")})
        Next j

        DbConnection.Close()
        Grid1.Columns(7).DataSource = kundenListe
    End Sub
    Function ConnStringServerDB(ByVal server As String, database As String)
        Return "data source=" + server + ";initial catalog=" + database + ";user id=" + ConfigurationManager.AppSettings("DBUser") + ";Password=" + ConfigurationManager.AppSettings("DBPassword") + ";persist security info=False"
    End Function
End Class
