''' <summary>
''' Web Forms page class whose Load event handler performs no work of its own.
''' </summary>
Public Class CRM_Ticket_Unter_Ticket
    Inherits System.Web.UI.Page

    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

    End Sub

End Class
