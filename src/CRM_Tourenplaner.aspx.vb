''' <summary>
''' Web Forms page class; its Load event handler is empty and runs nothing.
''' </summary>
Public Class CRM_Tourenplaner
    Inherits System.Web.UI.Page

    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

    End Sub

End Class
