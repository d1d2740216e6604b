''' <summary>
''' Web Forms page code-behind whose load and TextBox1 text-change handlers are empty, so edits run
''' no server code.
''' </summary>
Public Class CRM_Interessent_Unter_Interessent
    Inherits System.Web.UI.Page

    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

    End Sub

    Protected Sub TextBox1_TextChanged(sender As Object, e As EventArgs) Handles TextBox1.TextChanged

    End Sub
End Class
