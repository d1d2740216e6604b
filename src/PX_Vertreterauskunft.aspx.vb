''' <summary>
''' Page that shows the session value "ueb_vertreter" in a text box and turns on grid grouping and
''' filtering at each load; its button reloads the same URL.
''' </summary>
Public Class PX_Vertreterauskunft
    Inherits System.Web.UI.Page

    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        TextBox1.Text = Session("ueb_vertreter")

        Grid1.AllowGrouping = True
        Grid1.AllowFiltering = True

    End Sub

    Protected Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Response.Redirect(Request.Url.ToString)
    End Sub
End Class
