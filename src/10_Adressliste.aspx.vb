''' <summary>
''' Shows the value of ueb_Benutzer in the TXTUser text box on every page load. The unload, dispose,
''' pre-render and address text-changed handlers are wired to their events but contain no
''' statements.
''' </summary>
Public Class CRM_Adressliste
    Inherits System.Web.UI.Page

    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        TXTUser.Text = ueb_Benutzer


    End Sub

    Protected Sub TextBox1_TextChanged(sender As Object, e As EventArgs) Handles TXTAdresse.TextChanged

    End Sub

    Private Sub CRM_Adressliste_Unload(sender As Object, e As EventArgs) Handles Me.Unload

    End Sub

    Private Sub CRM_Adressliste_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed

    End Sub

    Private Sub CRM_Adressliste_PreRender(sender As Object, e As EventArgs) Handles Me.PreRender

    End Sub
End Class
