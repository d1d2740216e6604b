''' <summary>
''' Web Forms page code-behind; its empty load handler adds no server-side behavior.
''' </summary>
Public Class CRM_Interessent_Unter_Memo
    Inherits System.Web.UI.Page

    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

    End Sub

End Class
