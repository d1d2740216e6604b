''' <summary>
''' Web page class whose load handler is empty, so loading the page runs no code of its own.
''' </summary>
Public Class CRM_Route
    Inherits System.Web.UI.Page

    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

    End Sub

End Class
