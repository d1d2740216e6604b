' Stand-in for the Syncfusion Essential JS web controls: event arguments, grid columns and settings,
' and the helpers the controls share (reading a data source control, formatting cell values).
Imports System.Collections
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Globalization
Imports System.Web
Imports System.Web.UI

Namespace Syncfusion.JavaScript.Web

    Public Class GridEventArgs
        Inherits EventArgs
    End Class

    Public Class ButtonEventArgs
        Inherits EventArgs
    End Class

    Public Class MaskEditFocusOutEventArgs
        Inherits EventArgs
    End Class

    ' A grid column; DataSource (objects with text and value) is the choice list of the edit and add rows.
    Public Class Column
        Public Property Field As String
        Public Property HeaderText As String
        Public Property IsPrimaryKey As Boolean
        Public Property DataSource As Object
    End Class

    Public Class EditSettings
        Public Property AllowAdding As Boolean
        Public Property AllowEditing As Boolean
        Public Property AllowDeleting As Boolean
    End Class

    Friend Module EJ

        ' The view of the data source control named id, looked up from the control's naming containers.
        Function FindView(ctl As Control, id As String) As DataSourceView
            Dim found As Control = Nothing
            Dim nc As Control = ctl.NamingContainer
            While found Is Nothing AndAlso nc IsNot Nothing
                found = nc.FindControl(id)
                nc = nc.NamingContainer
            End While
            Dim ds = TryCast(found, IDataSource)
            If ds Is Nothing Then Throw New HttpException("Data source '" & id & "' of '" & ctl.ID & "' not found.")
            Return ds.GetView("")
        End Function

        ' Selects all rows; props receives the fields of the data (Nothing when unknown).
        Function SelectRows(ctl As Control, id As String, ByRef props As PropertyDescriptorCollection) As List(Of Object)
            Dim rows As New List(Of Object)
            props = Nothing
            If String.IsNullOrEmpty(id) Then Return rows
            Dim data As IEnumerable = Nothing
            FindView(ctl, id).Select(DataSourceSelectArguments.Empty, Sub(d) data = d)
            If data Is Nothing Then Return rows
            For Each r In data
                rows.Add(r)
            Next
            If TypeOf data Is ITypedList Then
                props = CType(data, ITypedList).GetItemProperties(Nothing)
            ElseIf rows.Count > 0 Then
                props = TypeDescriptor.GetProperties(rows(0))
            End If
            Return rows
        End Function

        ' The declared columns, or one per field of the data.
        Function ColumnsOf(declared As List(Of Column), props As PropertyDescriptorCollection) As List(Of Column)
            If declared.Count > 0 OrElse props Is Nothing Then Return declared
            Dim cols As New List(Of Column)
            For Each p As PropertyDescriptor In props
                cols.Add(New Column With {.Field = p.Name})
            Next
            Return cols
        End Function

        Function Value(row As Object, field As String) As Object
            Return DataBinder.GetPropertyValue(row, field)
        End Function

        ' Cell text: empty for null, dates as dd.MM.yyyy (with the time when it is not midnight).
        Function Text(v As Object) As String
            If v Is Nothing OrElse TypeOf v Is DBNull Then Return ""
            If TypeOf v Is Date Then
                Dim d As Date = v
                Return d.ToString(If(d.TimeOfDay = TimeSpan.Zero, "dd.MM.yyyy", "dd.MM.yyyy HH:mm"), CultureInfo.InvariantCulture)
            End If
            Return Convert.ToString(v)
        End Function

        Function ParseDate(s As String) As Date?
            Dim d As Date
            Dim formats = {"yyyy-MM-dd", "dd.MM.yyyy", "dd.MM.yyyy HH:mm", "dd.MM.yyyy HH:mm:ss", "yyyy-MM-ddTHH:mm", "yyyy-MM-dd HH:mm:ss"}
            If s IsNot Nothing AndAlso Date.TryParseExact(s.Trim(), formats, CultureInfo.InvariantCulture, DateTimeStyles.None, d) Then Return d
            Return Nothing
        End Function

        ' Writes <select name=name> of items (objects with text and value) with the item of value selected
        ' selected; when none has it, keep adds that value as an option, else an empty first option is added.
        Sub WriteSelect(w As HtmlTextWriter, name As String, items As IEnumerable, selected As String, keep As Boolean, extra As String)
            Dim opts As New List(Of String())
            For Each it In items
                opts.Add({Convert.ToString(DataBinder.Eval(it, "value")), Convert.ToString(DataBinder.Eval(it, "text"))})
            Next
            If keep AndAlso Not String.IsNullOrEmpty(selected) AndAlso Not opts.Exists(Function(o) o(0) = selected) Then opts.Insert(0, {selected, selected})
            If Not opts.Exists(Function(o) o(0) = selected) Then opts.Insert(0, {"", ""})
            w.Write("<select" & Attr("name", name) & extra & ">")
            For Each o In opts
                w.Write("<option" & Attr("value", o(0)) & If(o(0) = selected, " selected=""selected""", "") & ">" & Enc(o(1)) & "</option>")
            Next
            w.Write("</select>")
        End Sub

        Function Head(c As Column) As String
            Return If(String.IsNullOrEmpty(c.HeaderText), c.Field, c.HeaderText)
        End Function

        ' Encodes &, <, >, " and ' only; other characters (umlauts) stay as they are.
        Function Enc(s As String) As String
            If s Is Nothing Then Return ""
            Return s.Replace("&", "&amp;").Replace("<", "&lt;").Replace(">", "&gt;").Replace("""", "&quot;").Replace("'", "&#39;")
        End Function

        Function Attr(name As String, v As String) As String
            Return " " & name & "=""" & Enc(v) & """"
        End Function
    End Module

End Namespace
