' Stand-in for the Syncfusion Essential JS web controls: Schedule (a month calendar) and Menu/MenuItem
' (nested lists of links; the items are child controls, so those with an ID are fields of the page).
Imports System.Globalization
Imports System.Web.UI

Namespace Syncfusion.JavaScript.Web

    ' The weeks (Monday first) of the current month.
    Public Class Schedule
        Inherits Control

        Protected Overrides Sub Render(w As HtmlTextWriter)
            Dim first = New Date(Date.Today.Year, Date.Today.Month, 1)
            w.Write("<table" & Attr("id", ClientID) & " class=""e-schedule""><caption>" &
                    Enc(first.ToString("MMMM yyyy", CultureInfo.GetCultureInfo("de-DE"))) & "</caption><tr>")
            For Each d In {"Mo", "Di", "Mi", "Do", "Fr", "Sa", "So"}
                w.Write("<th>" & d & "</th>")
            Next
            w.Write("</tr>")
            Dim day = first.AddDays(-((CInt(first.DayOfWeek) + 6) Mod 7))
            While day <= first.AddMonths(1).AddDays(-1)
                w.Write("<tr>")
                For i = 1 To 7
                    w.Write(If(day.Month = first.Month, "<td" & If(day = Date.Today, " class=""e-today""", "") & ">" & day.Day & "</td>", "<td></td>"))
                    day = day.AddDays(1)
                Next
                w.Write("</tr>")
            End While
            w.Write("</table>")
        End Sub
    End Class

    Public Class Menu
        Inherits Control

        Protected Overrides Sub Render(w As HtmlTextWriter)
            w.Write("<ul" & Attr("id", ClientID) & " class=""e-menu"">")
            For Each c As Control In Controls
                If TypeOf c Is MenuItem Then c.RenderControl(w)
            Next
            w.Write("</ul>")
        End Sub
    End Class

    ' <li><a href=Url>Text</a> and a nested <ul> of the child MenuItems.
    Public Class MenuItem
        Inherits Control

        Public Property Text As String
        Public Property Url As String

        Protected Overrides Sub Render(w As HtmlTextWriter)
            w.Write("<li><a" & If(String.IsNullOrEmpty(Url), "", Attr("href", Url)) & ">" & Enc(Text) & "</a>")
            Dim open = False
            For Each c As Control In Controls
                If TypeOf c Is MenuItem Then
                    If Not open Then w.Write("<ul>")
                    open = True
                    c.RenderControl(w)
                End If
            Next
            w.Write(If(open, "</ul></li>", "</li>"))
        End Sub
    End Class

End Namespace
