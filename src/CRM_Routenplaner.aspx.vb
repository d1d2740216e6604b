''' <summary>
''' Web page class whose load handler and Button1 click handler are both empty, so neither loading
''' the page nor clicking the button runs code here.
''' </summary>
Public Class CRM_Routenplaner
    Inherits System.Web.UI.Page

    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

    End Sub

    Protected Sub Button1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button1.Click

    End Sub
End Class
