Imports System.Web.UI

Public Class crm_login
    Inherits System.Web.UI.Page

    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

    End Sub

    ''' <summary>
    ''' Looks up the CRM user abbreviation posted in Text1 and compares the posted password with the
    ''' stored one; on a match, it saves the representative's match code in the session and
    ''' redirects.
    ''' </summary>
    Protected Sub ImageButton1_Click(sender As Object, e As ImageClickEventArgs) Handles ImageButton1.Click
        Dim gespeichertesKennwort As String = "xx!!!xxx..."
        Dim Benutzer As String
        Dim kennwort As String
        Dim vertreter As String

        Benutzer = Request.Form("Text1")
        ' This runs before any check, so it is set even when the login fails.
        variablen.ueb_Benutzer = Benutzer ' abspeichern für alle weiteren passwörter
        kennwort = Request.Form("Password1")
        ' The user name goes in as a parameter and never becomes part of the SQL text.
        Dim sql As String = "select * from khkvertreter where [user_kuerzelcrm]=@benutzer"
        Dim conn As New SqlClient.SqlConnection(
                ConnStringServerDB("dbserver.example\sqlexpress", "TALSATIA-GMBH"))
        Dim command As New SqlClient.SqlCommand(
                sql, conn)
        ' A missing form field arrives as Nothing and is sent as an empty string.
        command.Parameters.AddWithValue("@benutzer", If(Benutzer, String.Empty))
        Dim sql_Data As New SqlClient.SqlDataAdapter(command)
        Dim ds As New DataSet
        Dim cmdbuilder As New SqlClient.SqlCommandBuilder(sql_Data)
        ' Fill opens the closed connection itself and closes it again when it is done.
        sql_Data.Fill(ds)
        If ds.Tables(0).Rows.Count > 0 Then
            ' If several rows share the abbreviation, only the first one is used.
            gespeichertesKennwort = ds.Tables(0).Rows(0).Item("user_kennwortcrm")
            vertreter = ds.Tables(0).Rows(0).Item("Matchcode")
        End If
        conn.Close()
        ' The row count is tested first, so the initial value of the stored password is never
        ' compared.
        If ds.Tables(0).Rows.Count > 0 AndAlso kennwort = gespeichertesKennwort Then
            Session.Add("ueb_vertreter", vertreter)
            Response.Redirect("PX_Vertreterauskunft.aspx")
        Else
            MsgBox("Falsches Kennwort", MsgBoxStyle.OkOnly, "CRM")
        End If

    End Sub
    ''' <summary>
    ''' Builds the connection string from server and database, with credentials from the DBUser and
    ''' DBPassword app settings; the result is always a String, though it is typed Object.
    ''' </summary>
    Public Function ConnStringServerDB(ByVal server As String, ByVal database As String) As Object
        Return "data source=" & server &
    ";initial catalog=" & database &
    ";user id=" & ConfigurationManager.AppSettings("DBUser") & ";" &
    "Password=" & ConfigurationManager.AppSettings("DBPassword") & ";persist security info=False"

    End Function

End Class
