' Stand-in for MsgBox on a web page: Mono's Interaction.MsgBox needs a desktop, so the site's own
' unqualified MsgBox calls land here. It shows the prompt as a browser alert on the current page.
Imports System.Web
Imports System.Web.UI

Public Module WebMsgBox
    Public Function MsgBox(Prompt As Object, Optional Buttons As MsgBoxStyle = MsgBoxStyle.OkOnly, Optional Title As Object = Nothing) As MsgBoxResult
        Dim page = TryCast(HttpContext.Current.CurrentHandler, Page)
        If page IsNot Nothing Then
            ' One key per call, so every message of a request is shown, in call order.
            Dim count = CInt(If(page.Items("MsgBox"), 0)) + 1
            page.Items("MsgBox") = count
            page.ClientScript.RegisterStartupScript(GetType(WebMsgBox), "MsgBox" & count,
                "alert(" & HttpUtility.JavaScriptStringEncode(CStr(Prompt), True) & ");", True)
        End If
        Return MsgBoxResult.Ok
    End Function
End Module
