Imports Microsoft.AspNet.Identity

Public Class ApplicationUserManager
    Inherits UserManager(Of ApplicationUser)

    ''' <summary>
    ''' The store goes straight to the base manager, and nothing else is configured.
    ''' </summary>
    Public Sub New(store As IUserStore(Of ApplicationUser))
        MyBase.New(store)
    End Sub
End Class
