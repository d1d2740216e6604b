Imports System.Net
Imports System.Web

''' <summary>
''' A browser for the tests: keeps cookies (the session), follows redirects and posts a page's form
''' the way a browser does, with every field's current value and the changes a test makes.
''' </summary>
Public Class Browser
    ''' <summary>
    ''' One cookie container serves every request, so the session cookie from one response goes out
    ''' with the next. The handler follows redirects by default. Relative paths given to Open
    ''' resolve against the base address.
    ''' </summary>
    Private ReadOnly client As New HttpClient(New HttpClientHandler With {.CookieContainer = New CookieContainer()}) With {
        .BaseAddress = New Uri("http://127.0.0.1:8080/"), .Timeout = TimeSpan.FromMinutes(5)}

    ''' <summary>
    ''' Receive sets Html and Url on every response, and Post reads both. A page must therefore be
    ''' opened before anything is posted.
    ''' </summary>
    Public Property Html As String
    Public Property Url As Uri

    Public Function Open(path As String) As String
        Return Receive(client.GetAsync(path).Result)
    End Function

    ''' <summary>Posts the form; fields are name/value pairs that replace or add to the form's values.</summary>
    Public Function Post(ParamArray fields() As String) As String
        Dim values As New Dictionary(Of String, String)
        For Each m As Match In Regex.Matches(Html, "<input\b[^>]*>", RegexOptions.IgnoreCase)
            Dim type = If(Attr(m.Value, "type"), "text").ToLowerInvariant()
            ' These are skipped because a browser sends only the button that was clicked. Tests
            ' that need one pass it in fields.
            If type = "submit" OrElse type = "image" OrElse type = "button" Then Continue For
            ' A checkbox or radio counts as checked when "checked" appears anywhere in its tag.
            ' Unchecked ones are left out, as a browser leaves them out.
            If (type = "checkbox" OrElse type = "radio") AndAlso Not m.Value.Contains("checked") Then Continue For
            ' An input without a name is skipped. A missing value attribute posts an empty string.
            If Attr(m.Value, "name") IsNot Nothing Then values(Attr(m.Value, "name")) = If(Attr(m.Value, "value"), "")
        Next
        For Each m As Match In Regex.Matches(Html, "<select\b([^>]*)>(.*?)</select>", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
            Dim options = Regex.Matches(m.Groups(2).Value, "<option\b[^>]*>", RegexOptions.IgnoreCase).Cast(Of Match)().Select(Function(o) o.Value).ToList()
            ' Like a single-choice browser select, this posts the first option marked selected,
            ' else the first option. A select with no options posts nothing.
            Dim chosen = If(options.FirstOrDefault(Function(o) o.Contains("selected")), options.FirstOrDefault())
            If chosen IsNot Nothing Then values(Attr(m.Groups(1).Value, "name")) = If(Attr(chosen, "value"), "")
        Next
        For Each m As Match In Regex.Matches(Html, "<textarea\b([^>]*)>(.*?)</textarea>", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
            values(Attr(m.Groups(1).Value, "name")) = HttpUtility.HtmlDecode(m.Groups(2).Value)
        Next
        ' Fields come as name/value pairs, so an odd count throws when reading fields(i + 1).
        ' Later pairs override the page's own values.
        For i = 0 To fields.Length - 1 Step 2
            values(fields(i)) = fields(i + 1)
        Next
        ' The action is taken from the first form tag and resolved against the current Url, so a
        ' relative action posts back to the same folder.
        Dim action = HttpUtility.HtmlDecode(Attr(Regex.Match(Html, "<form\b[^>]*>").Value, "action"))
        Return Receive(client.PostAsync(New Uri(Url, action), New FormUrlEncodedContent(values)).Result)
    End Function

    ''' <summary>Posts a postback event, as a click on a control that calls __doPostBack.</summary>
    Public Function PostBack(target As String, argument As String, ParamArray fields() As String) As String
        ' The event pair goes last, so it replaces the page's hidden __EVENTTARGET and
        ' __EVENTARGUMENT. For example, PostBack(gridUniqueId, "edit:2") reaches
        ' Grid.RaisePostBackEvent as "edit:2".
        Return Post(fields.Concat({"__EVENTTARGET", target, "__EVENTARGUMENT", argument}).ToArray())
    End Function

    Private Function Receive(response As HttpResponseMessage) As String
        ' After redirects, RequestMessage is the last request sent, so Url is the page actually
        ' shown.
        Url = response.RequestMessage.RequestUri
        Html = response.Content.ReadAsStringAsync().Result
        ' A failed status fails the test, with the returned page as the message.
        Assert.True(response.IsSuccessStatusCode, Html)
        Return Html
    End Function

    ''' <summary>The decoded value of a form field of the current page.</summary>
    Public Function Field(name As String) As String
        ' Inputs are searched first, then selects, then textareas. A name found nowhere yields an
        ' empty string, because the failed textarea match has an empty group.
        Dim input = Regex.Match(Html, "<input\b[^>]*\bname=""" & Regex.Escape(name) & """[^>]*>")
        If input.Success Then Return If(Attr(input.Value, "value"), "")
        Dim choices = Options(name)
        If choices.Count > 0 Then
            Dim selected = Regex.Match(SelectOf(name), "<option\b[^>]*\bselected\b[^>]*>")
            Return If(selected.Success, Attr(selected.Value, "value"), choices(0))
        End If
        Dim area = Regex.Match(Html, "<textarea\b[^>]*\bname=""" & Regex.Escape(name) & """[^>]*>(.*?)</textarea>", RegexOptions.Singleline)
        Return HttpUtility.HtmlDecode(area.Groups(1).Value)
    End Function

    ''' <summary>The option values of a select of the current page.</summary>
    Public Function Options(name As String) As List(Of String)
        Return Regex.Matches(SelectOf(name), "<option\b[^>]*>").Cast(Of Match)().Select(Function(o) If(Attr(o.Value, "value"), "")).ToList()
    End Function

    Private Function SelectOf(name As String) As String
        ' The lazy match ends at the first closing tag after the named select. When no select has
        ' that name, the result is empty and Options returns no values.
        Return Regex.Match(Html, "<select\b[^>]*\bname=""" & Regex.Escape(name) & """.*?</select>", RegexOptions.Singleline).Value
    End Function

    ''' <summary>The cells of the data rows of a grid of the current page.</summary>
    Public Function GridRows(id As String) As List(Of String())
        ' The pattern matches the grid's outer div and the tree grid's table. Only rows with class
        ' e-row are read, so group captions and the edit and add rows are excluded.
        Dim grid = Regex.Match(Html, "<(div|table) id=""" & id & """.*?</table>", RegexOptions.Singleline).Value
        Return Regex.Matches(grid, "<tr class=""e-row""[^>]*>(.*?)</tr>", RegexOptions.Singleline).Cast(Of Match)().Select(
            Function(row) Regex.Matches(row.Groups(1).Value, "<td[^>]*>(.*?)</td>", RegexOptions.Singleline).Cast(Of Match)().Select(
                Function(cell) HttpUtility.HtmlDecode(cell.Groups(1).Value)).ToArray()).ToList()
    End Function

    Private Shared Function Attr(tag As String, name As String) As String
        ' Both quote styles are accepted, and only one of the two groups captures, so
        ' concatenating them gives the value. An unquoted attribute returns Nothing.
        Dim m = Regex.Match(tag, "\b" & name & "=(""([^""]*)""|'([^']*)')", RegexOptions.IgnoreCase)
        If Not m.Success Then Return Nothing
        Return HttpUtility.HtmlDecode(m.Groups(2).Value & m.Groups(3).Value)
    End Function
End Class
