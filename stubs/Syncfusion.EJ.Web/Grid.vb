' Stand-in for the Syncfusion Essential JS web controls: Grid and TreeGrid, plain HTML tables bound to a
' data source control (DataSourceID) that post back with the page's form (__doPostBack).
Imports System.Collections
Imports System.Collections.Generic
Imports System.Collections.Specialized
Imports System.ComponentModel
Imports System.Linq
Imports System.Web.UI

Namespace Syncfusion.JavaScript.Web

    ' Postback arguments (__EVENTTARGET = UniqueID): click:N, dblclick:N, edit:N, update:N, cancel, delete:N,
    ' insert; N is the row's index in the selected data. Form fields: <UniqueID>$filter$<Field>,
    ' <UniqueID>$group, <UniqueID>$edit$<Field>, <UniqueID>$add$<Field>.
    <ParseChildren(True), PersistChildren(False)>
    Public Class Grid
        Inherits Control
        Implements IPostBackEventHandler

        Public Property DataSourceID As String
        Public Property AllowFiltering As Boolean
        Public Property AllowGrouping As Boolean
        <PersistenceMode(PersistenceMode.InnerProperty)>
        Public ReadOnly Property Columns As New List(Of Column)
        <PersistenceMode(PersistenceMode.InnerProperty)>
        Public Property EditSettings As New EditSettings

        Public Event ServerRecordClick As EventHandler(Of GridEventArgs)
        Public Event ServerRowSelected As EventHandler(Of GridEventArgs)
        Public Event ServerRecordDoubleClick As EventHandler(Of GridEventArgs)

        Private Property EditIndex As Integer
            Get
                Return If(ViewState("edit") Is Nothing, -1, CInt(ViewState("edit")))
            End Get
            Set(value As Integer)
                ViewState("edit") = value
            End Set
        End Property

        Public Sub RaisePostBackEvent(eventArgument As String) Implements IPostBackEventHandler.RaisePostBackEvent
            Dim parts = (eventArgument & ":-1").Split(":"c)
            Dim n = CInt(parts(1))
            Select Case parts(0)
                Case "click"
                    ' Both events receive an empty GridEventArgs in this stub, so handlers get no
                    ' record; Syncfusion's GridEventArgs carries the clicked record in its
                    ' Arguments.
                    RaiseEvent ServerRowSelected(Me, New GridEventArgs)
                    RaiseEvent ServerRecordClick(Me, New GridEventArgs)
                Case "dblclick"
                    RaiseEvent ServerRecordDoubleClick(Me, New GridEventArgs)
                Case "edit"
                    EditIndex = n
                Case "cancel"
                    EditIndex = -1
                Case "update", "delete", "insert"
                    Change(parts(0), n)
            End Select
        End Sub

        ' Saves through the data source's view: keys are the IsPrimaryKey columns, values the posted inputs
        ' ("" as DBNull, dates of date fields as Date); an empty key input is left out on insert.
        Private Sub Change(kind As String, n As Integer)
            Dim props As PropertyDescriptorCollection = Nothing
            Dim rows = SelectRows(Me, DataSourceID, props)
            Dim cols = ColumnsOf(Columns, props)
            Dim keys As New OrderedDictionary, values As New OrderedDictionary, old As New OrderedDictionary
            If kind <> "insert" Then
                For Each c In cols
                    old(c.Field) = Value(rows(n), c.Field)
                    If c.IsPrimaryKey Then keys(c.Field) = old(c.Field)
                Next
            End If
            If kind <> "delete" Then
                For Each c In cols
                    Dim s = Page.Request.Form(UniqueID & If(kind = "insert", "$add$", "$edit$") & c.Field)
                    If c.IsPrimaryKey AndAlso (kind = "update" OrElse String.IsNullOrEmpty(s)) Then Continue For
                    Dim p = If(props Is Nothing, Nothing, props.Find(c.Field, True))
                    Dim d = If(p IsNot Nothing AndAlso If(Nullable.GetUnderlyingType(p.PropertyType), p.PropertyType) Is GetType(Date), ParseDate(s), Nothing)
                    values(c.Field) = If(String.IsNullOrEmpty(s), DBNull.Value, If(d.HasValue, CObj(d.Value), s))
                Next
            End If
            Dim done As DataSourceViewOperationCallback = Function(count, ex) False
            Dim view = FindView(Me, DataSourceID)
            Select Case kind
                Case "insert"
                    view.Insert(values, done)
                Case "update"
                    view.Update(keys, values, old, done)
                Case "delete"
                    view.Delete(keys, old, done)
            End Select
            If kind <> "insert" Then EditIndex = -1
        End Sub

        Protected Overrides Sub OnPreRender(e As EventArgs)
            MyBase.OnPreRender(e)
            Page.ClientScript.GetPostBackEventReference(Me, "")
        End Sub

        Private Function Link(arg As String, text As String) As String
            Return "<a" & Attr("href", Page.ClientScript.GetPostBackClientHyperlink(Me, arg)) & " onclick=""event.stopPropagation()"">" & Enc(text) & "</a> "
        End Function

        Protected Overrides Sub Render(w As HtmlTextWriter)
            Dim props As PropertyDescriptorCollection = Nothing
            Dim rows = SelectRows(Me, DataSourceID, props)
            Dim cols = ColumnsOf(Columns, props)
            Dim form = Page.Request.Form
            Dim es = EditSettings
            Dim buttons = es.AllowAdding OrElse es.AllowEditing OrElse es.AllowDeleting
            Dim post = Attr("onchange", Page.ClientScript.GetPostBackEventReference(Me, ""))
            w.Write("<div" & Attr("id", ClientID) & " class=""e-grid"">")
            Dim group = If(AllowGrouping, form(UniqueID & "$group"), Nothing)
            If AllowGrouping Then
                Dim choices = cols.Select(Function(c) New With {.text = Head(c), .value = c.Field}).ToList()
                choices.Insert(0, New With {.text = "", .value = ""})
                WriteSelect(w, UniqueID & "$group", choices, group, False, post)
            End If
            w.Write("<table><tr>")
            For Each c In cols
                w.Write("<th>" & Enc(Head(c)) & "</th>")
            Next
            w.Write(If(buttons, "<th></th></tr>", "</tr>"))
            Dim filters(cols.Count - 1) As String
            If AllowFiltering Then
                w.Write("<tr class=""e-filterbar"">")
                For i = 0 To cols.Count - 1
                    filters(i) = form(UniqueID & "$filter$" & cols(i).Field)
                    w.Write("<td><input type=""text""" & Attr("name", UniqueID & "$filter$" & cols(i).Field) & Attr("value", filters(i)) & post & " /></td>")
                Next
                w.Write(If(buttons, "<td></td></tr>", "</tr>"))
            End If
            Dim shown As New List(Of Integer)
            For n = 0 To rows.Count - 1
                Dim r = rows(n)
                If Enumerable.Range(0, cols.Count).All(Function(i) String.IsNullOrEmpty(filters(i)) OrElse
                        Text(Value(r, cols(i).Field)).IndexOf(filters(i), StringComparison.CurrentCultureIgnoreCase) >= 0) Then shown.Add(n)
            Next
            Dim gcol = cols.Find(Function(c) c.Field = group AndAlso Not String.IsNullOrEmpty(group))
            If gcol IsNot Nothing Then shown = shown.OrderBy(Function(n) Text(Value(rows(n), group)), StringComparer.CurrentCulture).ToList()
            Dim last As String = Nothing
            For Each n In shown
                If gcol IsNot Nothing Then
                    Dim g = Text(Value(rows(n), group))
                    If last Is Nothing OrElse g <> last Then
                        w.Write("<tr class=""e-groupcaption""><td colspan=""" & (cols.Count + If(buttons, 1, 0)) & """>" & Enc(group & ": " & g) & "</td></tr>")
                        last = g
                    End If
                End If
                If n = EditIndex AndAlso es.AllowEditing Then
                    WriteInputs(w, "e-editedrow", "$edit$", cols, rows(n), Link("update:" & n, "Speichern") & Link("cancel", "Abbrechen"))
                    Continue For
                End If
                Dim click = Page.ClientScript.GetPostBackEventReference(Me, "click:" & n)
                Dim dbl = Page.ClientScript.GetPostBackEventReference(Me, "dblclick:" & n)
                w.Write("<tr class=""e-row""" & Attr("data-index", n) &
                        Attr("onclick", "clearTimeout(window.ejClick);window.ejClick=setTimeout(function(){" & click & "},300)") &
                        Attr("ondblclick", "clearTimeout(window.ejClick);" & dbl) & ">")
                For Each c In cols
                    w.Write("<td>" & Enc(Text(Value(rows(n), c.Field))) & "</td>")
                Next
                If buttons Then
                    w.Write("<td>" & If(es.AllowEditing, Link("edit:" & n, "Bearbeiten"), "") & If(es.AllowDeleting, Link("delete:" & n, "Löschen"), "") & "</td>")
                End If
                w.Write("</tr>")
            Next
            If es.AllowAdding Then WriteInputs(w, "e-addedrow", "$add$", cols, Nothing, Link("insert", "Hinzufügen"))
            w.Write("</table></div>")
        End Sub

        ' An input per column (a <select> when the column has a DataSource); key columns of an edited row as text.
        Private Sub WriteInputs(w As HtmlTextWriter, cls As String, part As String, cols As List(Of Column), row As Object, links As String)
            w.Write("<tr class=""" & cls & """>")
            For Each c In cols
                Dim v = If(row Is Nothing, "", Text(Value(row, c.Field)))
                Dim name = UniqueID & part & c.Field
                w.Write("<td>")
                If row IsNot Nothing AndAlso c.IsPrimaryKey Then
                    w.Write(Enc(v))
                ElseIf TypeOf c.DataSource Is IEnumerable AndAlso Not TypeOf c.DataSource Is String Then
                    WriteSelect(w, name, c.DataSource, v, True, "")
                Else
                    w.Write("<input type=""text""" & Attr("name", name) & Attr("value", v) & " />")
                End If
                w.Write("</td>")
            Next
            w.Write("<td>" & links & "</td></tr>")
        End Sub
    End Class

    ' Rows nested under their parent (IdMapping / ParentIdMapping): <tr class="e-row" data-level="L">.
    <ParseChildren(True), PersistChildren(False)>
    Public Class TreeGrid
        Inherits Control

        Public Property DataSourceID As String
        Public Property IdMapping As String
        Public Property ParentIdMapping As String
        <PersistenceMode(PersistenceMode.InnerProperty)>
        Public ReadOnly Property Columns As New List(Of Column)

        Protected Overrides Sub Render(w As HtmlTextWriter)
            Dim props As PropertyDescriptorCollection = Nothing
            Dim rows = SelectRows(Me, DataSourceID, props)
            Dim cols = ColumnsOf(Columns, props)
            Dim ids = rows.Select(Function(r) Text(Value(r, IdMapping))).ToList()
            Dim parents = rows.Select(Function(r) Text(Value(r, ParentIdMapping))).ToList()
            Dim done As New HashSet(Of Integer)
            w.Write("<table" & Attr("id", ClientID) & " class=""e-treegrid""><tr>")
            For Each c In cols
                w.Write("<th>" & Enc(Head(c)) & "</th>")
            Next
            w.Write("</tr>")
            Dim writeRow As Action(Of Integer, Integer) = Nothing
            writeRow = Sub(i, level)
                           If Not done.Add(i) Then Return
                           w.Write("<tr class=""e-row""" & Attr("data-level", level) & ">")
                           For k = 0 To cols.Count - 1
                               w.Write("<td" & If(k = 0, Attr("style", "padding-left:" & (level * 20) & "px"), "") & ">" & Enc(Text(Value(rows(i), cols(k).Field))) & "</td>")
                           Next
                           w.Write("</tr>")
                           For j = 0 To rows.Count - 1
                               If ids(i) <> "" AndAlso parents(j) = ids(i) Then writeRow(j, level + 1)
                           Next
                       End Sub
            For i = 0 To rows.Count - 1
                If parents(i) = "" OrElse Not ids.Contains(parents(i)) Then writeRow(i, 0)
            Next
            For i = 0 To rows.Count - 1
                writeRow(i, 0)
            Next
            w.Write("</table>")
        End Sub
    End Class

End Namespace
