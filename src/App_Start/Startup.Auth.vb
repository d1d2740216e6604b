Imports Microsoft.AspNet.Identity
Imports Microsoft.Owin
Imports Microsoft.Owin.Security.Cookies
Imports Owin

<Assembly: OwinStartup(GetType(Startup))>

Public Class Startup
    ''' <summary>
    ''' OWIN runs this once at startup because of the assembly's OwinStartup attribute.
    ''' </summary>
    Public Sub Configuration(app As IAppBuilder)
        ' Only cookie authentication is enabled, with the Identity application cookie type; other
        ' options keep defaults.
        app.UseCookieAuthentication(New CookieAuthenticationOptions With {
            .AuthenticationType = DefaultAuthenticationTypes.ApplicationCookie})
    End Sub
End Class
