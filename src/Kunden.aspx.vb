' Fills the page's two text boxes on each request, and later grid events overwrite the first box,
' so TextBox1 shows whichever handler ran last.
Imports System.Data.SqlClient
Imports System.Web.UI.WebControls

Partial Public Class kd
    Inherits System.Web.UI.Page


    Protected Sub ev_click(sender As Object, e As Syncfusion.JavaScript.Web.GridEventArgs)
        TextBox1.Text = "Klick"
    End Sub

    Protected Sub testhc(sender As Object, e As Syncfusion.JavaScript.Web.GridEventArgs)
        MsgBox("aöslkdjföasldkföaslkdjf")

    End Sub

    ''' <summary>
    ''' Page Load runs before child controls' Load, so Grid1_Load replaces this "CRM" text.
    ''' </summary>
    Protected Sub Page_Load(sender As Object, e As System.EventArgs) Handles Me.Load
        TextBox1.Text = "CRM"
        TextBox2.Text = variablen.ueb_Benutzer


    End Sub

    Protected Sub sqlkd_Selecting(sender As Object, e As SqlDataSourceSelectingEventArgs) Handles sqlkd.Selecting

    End Sub

    Protected Sub Grid1_ServerRowSelected(sender As Object, e As Syncfusion.JavaScript.Web.GridEventArgs) Handles Grid1.ServerRowSelected
        MsgBox("Test")

    End Sub

    Private Sub xxGrid1_ServerRecordClick(sender As Object, e As Syncfusion.JavaScript.Web.GridEventArgs) Handles Grid1.ServerRecordClick


    End Sub

    ''' <summary>
    ''' TextBox1 keeps "load" unless a postback grid event later overwrites it.
    ''' </summary>
    Private Sub Grid1_Load(sender As Object, e As EventArgs) Handles Grid1.Load
        TextBox1.Text = "load"
    End Sub

    ''' <summary>
    ''' Postback events fire after Load, so a record click leaves the current time, formatted by the
    ''' server culture, in TextBox1.
    ''' </summary>
    Protected Sub auswahl(sender As Object, e As Syncfusion.JavaScript.Web.GridEventArgs) Handles Grid1.ServerRecordClick
        TextBox1.Text = Now
    End Sub

End Class
