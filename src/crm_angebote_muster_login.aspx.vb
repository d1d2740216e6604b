''' <summary>
''' Handles the login button by reading "Text1" and "Password1" from the posted form and storing the
''' name in ueb_Benutzer before any check. It looks up khkvertreter rows by user_kuerzelcrm, using
''' an empty string when the name is missing. The password is compared with user_kennwortcrm of the
''' first row. If no row is found or the passwords differ, it shows a message and stops. Otherwise
''' it saves the name under "ueb_vertreter" and redirects to CRM_Angebote_Muster.aspx.
''' </summary>
Public Class crm_angebote_muster_login
    Inherits System.Web.UI.Page

    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

    End Sub

    Protected Sub ImageButton1_Click(sender As Object, e As System.Web.UI.ImageClickEventArgs) Handles ImageButton1.Click
        Dim storedPassword As String = "xx!!!xxx..."
        Dim user As String
        Dim password As String

        user = Request.Form("Text1")
        ueb_Benutzer = user
        password = Request.Form("Password1")
        Dim conn As New SqlClient.SqlConnection(ConfigurationManager.ConnectionStrings("TALSATIA-GMBH").ConnectionString)
        Dim command As New SqlClient.SqlCommand("select * from khkvertreter where [user_kuerzelcrm]=@benutzer", conn)
        command.Parameters.AddWithValue("@benutzer", If(user, String.Empty))
        Dim ds As New DataSet
        Dim sql_Data As New SqlClient.SqlDataAdapter(command)
        sql_Data.Fill(ds)
        If ds.Tables(0).Rows.Count > 0 Then storedPassword = ds.Tables(0).Rows(0).Item("user_kennwortcrm")
        If ds.Tables(0).Rows.Count = 0 OrElse password <> storedPassword Then
            MsgBox("Falsches Kennwort", MsgBoxStyle.OkOnly, "CRM")
            Exit Sub
        End If

        Session.Add("ueb_vertreter", user)
        Response.Redirect("CRM_Angebote_Muster.aspx")


    End Sub
End Class
