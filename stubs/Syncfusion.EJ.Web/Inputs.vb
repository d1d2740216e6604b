' Stand-in for the Syncfusion Essential JS web controls: the input controls (DropDownList, DatePicker,
' MaskEdit, RTE, Button). Each posts under its UniqueID and keeps its Value across postbacks.
Imports System.Collections
Imports System.Collections.Generic
Imports System.Collections.Specialized
Imports System.Globalization
Imports System.Web.UI

Namespace Syncfusion.JavaScript.Web

    ' A control whose string Value is posted under its UniqueID and kept across postbacks.
    Public MustInherit Class ValueControl
        Inherits Control
        Implements IPostBackDataHandler

        Public Property Value As String
            Get
                Return CStr(ViewState("Value"))
            End Get
            Set(v As String)
                ViewState("Value") = v
            End Set
        End Property

        Public Function LoadPostData(key As String, values As NameValueCollection) As Boolean Implements IPostBackDataHandler.LoadPostData
            Value = values(key)
            Return False
        End Function

        Public Sub RaisePostDataChangedEvent() Implements IPostBackDataHandler.RaisePostDataChangedEvent
        End Sub
    End Class

    Public Class DropDownListItem
        Public Property Text As String
        Public Property Value As String
    End Class

    ' <select name=UniqueID>: items from DataSource (objects with text and value) or from <Items>.
    <ParseChildren(True), PersistChildren(False)>
    Public Class DropDownList
        Inherits ValueControl

        Public Property DataSource As Object
        <PersistenceMode(PersistenceMode.InnerProperty)>
        Public ReadOnly Property Items As New List(Of DropDownListItem)

        Protected Overrides Sub Render(w As HtmlTextWriter)
            WriteSelect(w, UniqueID, If(CType(DataSource, IEnumerable), Items), Value, False, Attr("id", ClientID))
        End Sub
    End Class

    ' <input type="date" name=UniqueID>: posts yyyy-MM-dd; dd.MM.yyyy is read too; Value Nothing when empty.
    Public Class DatePicker
        Inherits Control
        Implements IPostBackDataHandler

        Public Property Value As Date?
            Get
                Return CType(ViewState("Value"), Date?)
            End Get
            Set(v As Date?)
                ViewState("Value") = v
            End Set
        End Property

        Protected Overrides Sub Render(w As HtmlTextWriter)
            w.Write("<input type=""date""" & Attr("name", UniqueID) & Attr("id", ClientID) &
                    Attr("value", If(Value.HasValue, Value.Value.ToString("yyyy-MM-dd", CultureInfo.InvariantCulture), "")) & " />")
        End Sub

        Public Function LoadPostData(key As String, values As NameValueCollection) As Boolean Implements IPostBackDataHandler.LoadPostData
            Value = ParseDate(values(key))
            Return False
        End Function

        Public Sub RaisePostDataChangedEvent() Implements IPostBackDataHandler.RaisePostDataChangedEvent
        End Sub
    End Class

    ' <input type="text" name=UniqueID>.
    Public Class MaskEdit
        Inherits ValueControl

        Protected Overrides Sub Render(w As HtmlTextWriter)
            w.Write("<input type=""text""" & Attr("name", UniqueID) & Attr("id", ClientID) & Attr("value", Value) & " />")
        End Sub
    End Class

    ' <textarea name=UniqueID>.
    Public Class RTE
        Inherits ValueControl

        Protected Overrides Sub Render(w As HtmlTextWriter)
            w.Write("<textarea" & Attr("name", UniqueID) & Attr("id", ClientID) & " rows=""6"" cols=""60"">" & Enc(Value) & "</textarea>")
        End Sub
    End Class

    ' <input type="submit" name=UniqueID value=Text>; posting that name raises Click.
    Public Class Button
        Inherits Control
        Implements IPostBackEventHandler

        Public Property Text As String
        Public Event Click As EventHandler(Of ButtonEventArgs)

        Protected Overrides Sub Render(w As HtmlTextWriter)
            w.Write("<input type=""submit""" & Attr("name", UniqueID) & Attr("id", ClientID) & Attr("value", Text) & " />")
        End Sub

        Public Sub RaisePostBackEvent(eventArgument As String) Implements IPostBackEventHandler.RaisePostBackEvent
            RaiseEvent Click(Me, New ButtonEventArgs)
        End Sub
    End Class

End Namespace
