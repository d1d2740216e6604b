''' <summary>
''' Fills TXTUser and TXTAdresse from variablen on every load, postbacks included, so any text the
''' user submitted in them is replaced.
''' </summary>
Public Class CRM_Main
    Inherits System.Web.UI.Page

    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        TXTUser.Text = variablen.ueb_Benutzer
        TXTAdresse.Text = variablen.ueb_Adresse
    End Sub

End Class
