' Reads account values from the query string and builds absolute account links and redirects that
' stay on the local site. The getters read fixed query keys. The link builders resolve a relative
' account path against the current request URL. RedirectToReturnUrl checks the return URL with
' IsLocalUrl and otherwise falls back to the site root.
Imports System.Web
Public Class IdentityHelper
    ' Used for XSRF when linking external logins
    Public Const XsrfKey As String = "xsrfKey"

    Public Const ProviderNameKey As String = "providerName"
    Public Shared Function GetProviderNameFromRequest(request As HttpRequest) As String
        Return request.QueryString(ProviderNameKey)
    End Function

    Public Const CodeKey As String = "code"
    Public Shared Function GetCodeFromRequest(request As HttpRequest) As String
        Return request.QueryString(CodeKey)
    End Function

    Public Const UserIdKey As String = "userId"
    Public Shared Function GetUserIdFromRequest(request As HttpRequest) As String
        ' Only the user id is URL-decoded; the other getters return the raw query value, which is
        ' Nothing when the key is absent.
        Return HttpUtility.UrlDecode(request.QueryString(UserIdKey))
    End Function

    Public Shared Function GetResetPasswordRedirectUrl(code As String, request As HttpRequest) As String
        Dim absoluteUri = "/Account/ResetPassword?code=" & HttpUtility.UrlEncode(code)
        ' Resolving against request.Url keeps the current scheme, host and port.
        Return New Uri(request.Url, absoluteUri).AbsoluteUri.ToString()
    End Function

    Public Shared Function GetUserConfirmationRedirectUrl(code As String, userId As String, request As HttpRequest) As String
        Dim absoluteUri = "/Account/Confirm?code=" & HttpUtility.UrlEncode(code) & "&" & UserIdKey & "=" & HttpUtility.UrlEncode(userId)
        Return New Uri(request.Url, absoluteUri).AbsoluteUri.ToString()
    End Function
    Private Shared Function IsLocalUrl(url As String) As Boolean
        ' "/" and "/path" pass, but "//host" and "/\host" fail because they name another host;
        ' app-relative "~/x" passes.
        Return Not String.IsNullOrEmpty(url) AndAlso ((url(0) = "/"c AndAlso (url.Length = 1 OrElse (url(1) <> "/"c AndAlso url(1) <> "\"c))) OrElse (url.Length > 1 AndAlso url(0) = "~"c AndAlso url(1) = "/"c))
    End Function

    Public Shared Sub RedirectToReturnUrl(returnUrl As String, response As HttpResponse)
        If Not String.IsNullOrEmpty(returnUrl) AndAlso IsLocalUrl(returnUrl) Then
            response.Redirect(returnUrl)
        Else
            response.Redirect("~/")
        End If
    End Sub
End Class
