Imports System.Web.Routing

Public Class RouteConfig
    Public Shared Sub RegisterRoutes(routes As RouteCollection)
        ' Maps the empty URL, the site root, to Default.aspx under the route name Default.
        routes.MapPageRoute("Default", "", "~/Default.aspx")
    End Sub
End Class
