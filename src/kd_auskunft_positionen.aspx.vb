' Page load fills one text box with ueb_Benutzer and another with the "Adr" query value.
Imports Syncfusion.JavaScript.Web
Imports Syncfusion.JavaScript
Public Class kd_auskunft_positionen
    Inherits System.Web.UI.Page

    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        TXTUser.Text = ueb_Benutzer
        TXTAdresse.Text = Request.QueryString("Adr")
    End Sub

End Class
