' Code-behind for a Web Forms page; its Load handler, wired through Handles Me.Load, runs no code.
Imports System.Data.SqlClient

Public Class CRM_Berichte_Unter_Beschreibung
    Inherits System.Web.UI.Page

    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

    End Sub

End Class
