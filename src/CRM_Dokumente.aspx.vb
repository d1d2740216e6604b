''' <summary>
''' Web Forms page class whose Load handler, wired through Handles Me.Load, runs no code.
''' </summary>
Public Class CRM_Dokumente
    Inherits System.Web.UI.Page

    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

    End Sub

End Class
