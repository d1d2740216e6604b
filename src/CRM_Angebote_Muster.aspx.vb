''' <summary>
''' On each load, shows the representative name from session key "ueb_vertreter" in TextBox2. The
''' login page stores that name before redirecting here.
''' </summary>
Public Class CRM_Angebote_Muster
    Inherits System.Web.UI.Page


    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load


        TextBox2.Text = Session("ueb_vertreter")

    End Sub

    Protected Sub MaskEdit2_FocusOut(ByVal sender As System.Object, ByVal e As Syncfusion.JavaScript.Web.MaskEditFocusOutEventArgs)

    End Sub
End Class
