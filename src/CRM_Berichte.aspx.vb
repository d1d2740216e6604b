Imports Syncfusion.JavaScript
Imports Syncfusion.JavaScript.Web
Imports Syncfusion.JavaScript.Models

''' <summary>
''' Web page that fills the grid column choices and dropdowns from the database when it loads, and
''' offers one button that saves a report record and another that clears the form for a new entry.
''' </summary>
Public Class CRM_Berichte
    Inherits System.Web.UI.Page

    ''' <summary>
    ''' Runs on every load of the page. It builds three lists of anonymous items in turn, and each
    ''' item's text and value are the same string.
    ''' </summary>
    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load


        ' Each list gets a new List rather than being cleared, so every grid column and dropdown
        ' keeps the list it was bound to.
        Dim valueList = New List(Of Object)
        Dim SQLQuery As String
        Dim XDBCon As SqlClient.SqlConnection
        Dim XDBAdapter As SqlClient.SqlDataAdapter
        Dim XDBCmd As SqlClient.SqlCommand
        Dim xCMDBuilder As SqlClient.SqlCommandBuilder
        Dim XDSSet As DataSet


        'Füller für DROPDOWN ADRESSEN LIST
        'Schritt 0. Select Prepare Statement
        SQLQuery = "select * from khkadressen where [gruppe]<>'LIEF' order by [matchcode]"

        'SCHRITT 1. Connection
        XDBCon = New SqlClient.SqlConnection(Me.ConnStringServerDB("sqlhost.example\sqlexpress", "TALSATIA-GMBH"))

        'SCHRITT 2. Initialize Command, Dataadapter an Dataset
        XDBCmd = New SqlClient.SqlCommand(SQLQuery, XDBCon)
        XDBAdapter = New SqlClient.SqlDataAdapter(XDBCmd)
        XDSSet = New DataSet()
        xCMDBuilder = New SqlClient.SqlCommandBuilder(XDBAdapter)


        'SCHRITT 3. Fill DataAdapter
        XDBAdapter.Fill(XDSSet)

        '-------------------------------------------
        For i = 0 To XDSSet.Tables(0).Rows.Count - 1
            ' One entry per address row outside group LIEF, in matchcode order. Because the value
            ' equals the Matchcode, the address is stored as its matchcode text.
            valueList.Add(New With {.text = XDSSet.Tables(0).Rows(i).Item("Matchcode"), .value = XDSSet.Tables(0).Rows(i).Item("Matchcode")})
        Next
        XDBCon.Close()
        ' The fourth grid column (index 3) and DropDownList3 share one list object, so grid
        ' editing and the form offer identical address choices.
        Grid1.Columns(3).DataSource = valueList
        DropDownList3.DataSource = valueList
        '------------------------------------------------------


        valueList = New List(Of Object)

        ' The four status choices are fixed here, so the saved Status is the literal word, for
        ' example "Fertig".
        valueList.Add(New With {.text = "Entwurf", .value = "Entwurf"})
        valueList.Add(New With {.text = "Fertig", .value = "Fertig"})
        valueList.Add(New With {.text = "Nachverfolgung", .value = "Nachverfolgung"})
        valueList.Add(New With {.text = "geprüft", .value = "geprüft"})
        Grid1.Columns(4).DataSource = valueList
        DropDownList2.DataSource = valueList

        '-------------------------------------------

        'Füller für DROPDOWN VERTRETER LIST
        'Schritt 0. Select Prepare Statement
        valueList = New List(Of Object)
        SQLQuery = "select * from khkvertreter order by [user_kuerzelcrm]"

        'SCHRITT 1. Connection
        XDBCon = New SqlClient.SqlConnection(Me.ConnStringServerDB("sqlhost.example\sqlexpress", "TALSATIA-GMBH"))

        'SCHRITT 2. Initialize Command, Dataadapter an Dataset
        XDBCmd = New SqlClient.SqlCommand(SQLQuery, XDBCon)
        XDBAdapter = New SqlClient.SqlDataAdapter(XDBCmd)
        XDSSet = New DataSet()
        xCMDBuilder = New SqlClient.SqlCommandBuilder(XDBAdapter)


        'SCHRITT 3. Fill DataAdapter
        XDBAdapter.Fill(XDSSet)

        '-------------------------------------------
        For i = 0 To XDSSet.Tables(0).Rows.Count - 1
            ' Representative abbreviations, sorted by the query; they feed only DropDownList1.
            valueList.Add(New With {.text = XDSSet.Tables(0).Rows(i).Item("user_kuerzelcrm"), .value = XDSSet.Tables(0).Rows(i).Item("user_kuerzelcrm")})
        Next
        XDBCon.Close()
        DropDownList1.DataSource = valueList
    End Sub

    ''' <summary>
    ''' The result is declared without a type, so it returns Object. The credentials come from the
    ''' DBUser and DBPassword app settings, and persist security info=False keeps the password out
    ''' of the connection's ConnectionString once it is opened.
    ''' </summary>
    Public Function ConnStringServerDB(server As String, database As String)
        Return "data source=" & server & ";initial catalog=" & database & ";user id=" & ConfigurationManager.AppSettings("DBUser") & ";Password=" & ConfigurationManager.AppSettings("DBPassword") & ";persist security info=False"
    End Function

    ''' <summary>
    ''' Saves the form into CRM_Berichte, keyed by the number typed in TextBox1. If no row has that
    ''' number, a row is inserted; otherwise the first matching row is updated.
    ''' </summary>
    Protected Sub Button2_Click(ByVal Sender As System.Object, ByVal e As Syncfusion.JavaScript.Web.ButtonEventArgs) Handles Button2.Click


        Dim SQLQuery As String
        Dim XDBCon As SqlClient.SqlConnection
        Dim XDBAdapter As SqlClient.SqlDataAdapter
        Dim XDBCmd As SqlClient.SqlCommand
        Dim xCMDBuilder As SqlClient.SqlCommandBuilder
        Dim XDSSet As DataSet
        Dim nrow As DataRow
        Dim LfdNr As Object

        'Schritt 0. Select Prepare Statement
        If Not String.IsNullOrEmpty(TextBox1.Text) Then
            LfdNr = TextBox1.Text
        Else
            ' An empty box searches for Lfd_Nr 0. If no row has 0, the form is saved as a new row.
            LfdNr = 0
        End If
        SQLQuery = "select * from CRM_Berichte where [Lfd_Nr]=@Lfd_Nr"


        ' From here on, any runtime error jumps to Fehler.
        On Error GoTo Fehler
        'SCHRITT 1. Connection
        XDBCon = New SqlClient.SqlConnection(Me.ConnStringServerDB("sqlhost.example\sqlexpress", "CRM_HC"))

        'SCHRITT 2. Initialize Command, Dataadapter an Dataset
        XDBCmd = New SqlClient.SqlCommand(SQLQuery, XDBCon)
        ' AddWithValue takes the SQL type from the value, which is a String for typed text and an
        ' Integer for the 0 default.
        XDBCmd.Parameters.AddWithValue("@Lfd_Nr", LfdNr)
        XDBAdapter = New SqlClient.SqlDataAdapter(XDBCmd)
        XDSSet = New DataSet()
        ' The builder creates the INSERT and UPDATE commands from the select, so it must exist
        ' before Update. Updating also needs a primary key or unique column in the result.
        xCMDBuilder = New SqlClient.SqlCommandBuilder(XDBAdapter)


        'SCHRITT 3. Fill DataAdapter
        XDBAdapter.Fill(XDSSet)
        If XDSSet.Tables(0).Rows.Count = 0 Then
            XDBAdapter.Fill(XDSSet)

            ' The new row has the filled table's schema; columns not set below stay DBNull.
            nrow = XDSSet.Tables(0).NewRow
            nrow("Vertreter") = DropDownList1.Value
            nrow("Adresse_Matchcode") = DropDownList3.Value
            nrow("Status") = DropDownList2.Value
            nrow("Datum") = Datepicker1.Value
            nrow("Betreff") = MaskEdit1.Value
            nrow("Beschreibung") = RTE1.Value


            XDSSet.Tables(0).Rows.Add(nrow)
            ' The added row is sent as an INSERT. Fill and Update open and close the connection
            ' themselves.
            XDBAdapter.Update(XDSSet)


        Else
            On Error GoTo Fehler
            ' If several rows share the number, only the first one returned is changed.
            XDSSet.Tables(0).Rows(0)("Vertreter") = DropDownList1.Value
            XDSSet.Tables(0).Rows(0)("Adresse_Matchcode") = DropDownList3.Value
            XDSSet.Tables(0).Rows(0)("Status") = DropDownList2.Value
            XDSSet.Tables(0).Rows(0)("Datum") = Datepicker1.Value
            XDSSet.Tables(0).Rows(0)("Betreff") = MaskEdit1.Value
            XDSSet.Tables(0).Rows(0)("Beschreibung") = RTE1.Value

            XDBAdapter.Update(XDSSet)

        End If

        XDBCon.Close()
        ' Prevents a successful save from falling through into the error display.
        Exit Sub
Fehler:
        MsgBox(Err.Description, , "CRM")
    End Sub

    ''' <summary>
    ''' Clears the form for a new report. The representative defaults to variablen.ueb_Benutzer and
    ''' the date to now. TextBox1 is kept, so the next save still targets that number.
    ''' </summary>
    Protected Sub Button1_Click(ByVal Sender As System.Object, ByVal e As Syncfusion.JavaScript.Web.ButtonEventArgs) Handles Button1.Click


        DropDownList1.Value = variablen.ueb_Benutzer
        Datepicker1.Value = Now
        DropDownList2.Value = ""
        DropDownList3.Value = ""
        MaskEdit1.Value = ""
        RTE1.Value = ""

    End Sub

End Class
