''' <summary>
''' Web Forms page code-behind whose empty load handler leaves all rendering to markup.
''' </summary>
Public Class CRM_Kalender
    Inherits System.Web.UI.Page

    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

    End Sub

End Class
