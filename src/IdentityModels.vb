' Defines the Entity Framework identity user and its database context. ApplicationUser asks the
' given manager for a claims identity of the application-cookie type. Its async variant wraps that
' synchronous result in a task. ApplicationDbContext binds to the "DefaultConnection" connection
' string.
Imports System.Security.Claims
Imports System.Threading.Tasks
Imports Microsoft.AspNet.Identity
Imports Microsoft.AspNet.Identity.EntityFramework
Public Class ApplicationUser
    Inherits IdentityUser
    Public Function GenerateUserIdentity(manager As ApplicationUserManager) As ClaimsIdentity
        ' Note the authenticationType must match the one defined in CookieAuthenticationOptions.AuthenticationType
        Dim userIdentity = manager.CreateIdentity(Me, DefaultAuthenticationTypes.ApplicationCookie)
        Return userIdentity
    End Function
    Public Function GenerateUserIdentityAsync(manager As ApplicationUserManager) As Task(Of ClaimsIdentity)
        ' No asynchronous work happens; the returned task is already complete.
        Return Task.FromResult(Of ClaimsIdentity)(GenerateUserIdentity(manager))
    End Function
End Class


Public Class ApplicationDbContext
    Inherits IdentityDbContext(Of ApplicationUser)
    Public Sub New()
        MyBase.New("DefaultConnection", throwIfV1Schema:=False)
    End Sub

    Public Shared Function Create() As ApplicationDbContext
        Return New ApplicationDbContext()
    End Function
End Class
