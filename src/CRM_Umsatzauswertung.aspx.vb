' Builds a sales comparison in the shared table hc_tb_umsatzauswertung_temp when Button1 is
' clicked. It first empties that table. It then sums rows of hc_abf_umsatz for one period range
' into Menge and umsatz, and for a second range into Menge_vgl and umsatz_vgl. Rows are keyed by
' artikel, auspraegungid and kunde. Each source row gets its own lookup and insert-or-update
' through a SqlCommandBuilder, and the whole sequence runs under one shared lock.
Imports System.Data
Imports System.Data.SqlClient
Public Class CRM_Umsatzauswertung
    Inherits System.Web.UI.Page
    ''' <summary>
    ''' Being Shared, this object is one instance per application domain, so the lock serializes
    ''' clicks from all sessions in this process but not across separate processes or servers.
    ''' </summary>
    Private Shared ReadOnly TempTabelle As New Object

    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

    End Sub

    ''' <summary>
    ''' The steps must run in this order. The clear finishes before any writes, and the second range
    ''' only adds into rows that exist or creates rows with Menge and umsatz at zero. The result
    ''' stays in the temp table; nothing is returned or bound here.
    ''' </summary>
    Protected Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        ' One evaluation at a time: every user fills the same temp table.
        SyncLock TempTabelle
            'temp tabelle leeren
            Dim SQL As String = "select * from hc_tb_umsatzauswertung_temp"
            ' The clear, both range reads and every per-row lookup use the same server and
            ' database through ConnStringServerDB.
            Dim conn As New SqlConnection(ConnStringServerDB("db.example\sqlexpress", "TALSATIA-GMBH"))
            Dim cmd As New SqlCommand(SQL, conn)
            Dim da As New SqlDataAdapter(cmd)
            Dim ds As New DataSet
            ' The builder generates the DELETE command from the select, which da.Update needs;
            ' generated commands require the table to have a primary key or unique column.
            Dim cmdb As New SqlCommandBuilder(da)
            da.Fill(ds)
            ' Delete only marks each row as Deleted and leaves it in the collection, so the
            ' forward loop stays valid; nothing reaches the database until da.Update.
            For i As Integer = 0 To ds.Tables(0).Rows.Count - 1 Step 1
                ds.Tables(0).Rows(i).Delete()
            Next
            da.Update(ds)
            conn.Close()


            ' Both ends are inclusive, so choosing the same period in DropDownList1 and
            ' DropDownList2 selects exactly one period.
            SQL = "select * from hc_abf_umsatz where [periode]>=@von and [periode]<=@bis"
            conn = New SqlConnection(ConnStringServerDB("db.example\sqlexpress", "TALSATIA-GMBH"))
            cmd = New SqlCommand(SQL, conn)
            cmd.Parameters.AddWithValue("@von", DropDownList1.Value)
            cmd.Parameters.AddWithValue("@bis", DropDownList2.Value)
            da = New SqlDataAdapter(cmd)
            ds = New DataSet
            da.Fill(ds)
            For i As Integer = 0 To ds.Tables(0).Rows.Count - 1 Step 1

                ''temp table anlegen oder updaten
                Dim SQL1 As String
                ' The code expects at most one row per artikel, auspraegungid and kunde triple:
                ' zero rows leads to an insert, otherwise only Rows(0) is updated.
                SQL1 = "select * from hc_tb_umsatzauswertung_temp where [artikel]=@artikel and [auspraegungid]=@auspraegungid and [kunde]=@kunde"
                Dim conn1 As New SqlConnection(ConnStringServerDB("db.example\sqlexpress", "TALSATIA-GMBH"))
                Dim cmd1 As New SqlCommand(SQL1, conn1)
                cmd1.Parameters.AddWithValue("@artikel", ds.Tables(0).Rows(i)("Artikel"))
                cmd1.Parameters.AddWithValue("@auspraegungid", ds.Tables(0).Rows(i)("auspraegungid"))
                cmd1.Parameters.AddWithValue("@kunde", ds.Tables(0).Rows(i)("Kunde"))
                Dim da1 As New SqlDataAdapter(cmd1)
                Dim ds1 As New DataSet
                ' Without cmdb1, da1 would have no InsertCommand or UpdateCommand and da1.Update
                ' would fail.
                Dim cmdb1 As New SqlCommandBuilder(da1)
                da1.Fill(ds1)
                ' Example: two source rows for the same triple with Menge 5 and 3. The first finds
                ' nothing and inserts 5; the second finds that row and writes 8.
                If ds1.Tables(0).Rows.Count = 0 Then
                    Dim dr As DataRow = ds1.Tables(0).NewRow
                    dr("artikel") = ds.Tables(0).Rows(i)("Artikel")
                    dr("auspraegungid") = ds.Tables(0).Rows(i)("auspraegungid")
                    dr("kunde") = ds.Tables(0).Rows(i)("kunde")
                    dr("artikelgruppe") = ds.Tables(0).Rows(i)("artikelgruppe")
                    dr("menge") = ds.Tables(0).Rows(i)("menge")
                    ' The comparison columns start at zero so the second pass can add into them
                    ' instead of meeting an empty value.
                    dr("Menge_vgl") = 0
                    dr("Menge_vgl_proz") = 0
                    dr("umsatz") = ds.Tables(0).Rows(i)("umsatz")
                    dr("umsatz_vgl") = 0
                    dr("umsatz_vgl_proz") = 0
                    dr("bezeichnung1") = ds.Tables(0).Rows(i)("bezeichnung1")
                    dr("bezeichnung2") = ds.Tables(0).Rows(i)("bezeichnung2")
                    dr("matchcode") = ds.Tables(0).Rows(i)("matchcode")
                    dr("auspraegung1") = ds.Tables(0).Rows(i)("auspraegung1")
                    dr("auspraegung2") = ds.Tables(0).Rows(i)("auspraegung2")
                    dr("kunde_matchcode") = ds.Tables(0).Rows(i)("kunde_matchcode")
                    dr("vertreter") = ds.Tables(0).Rows(i)("vertreter")
                    dr("bezeichnung") = ds.Tables(0).Rows(i)("bezeichnung")
                    dr("basismengeneinheit") = ds.Tables(0).Rows(i)("basismengeneinheit")
                    ds1.Tables(0).Rows.Add(dr)
                    ' The row is written at once because the next source row's lookup reads the
                    ' database; a source row with the same triple must find this row, not insert a
                    ' second one.
                    da1.Update(ds1)
                Else
                    ' Example: a stored umsatz of 100 plus a source umsatz of 40 is written back
                    ' as 140.
                    ds1.Tables(0).Rows(0)("Menge") = ds1.Tables(0).Rows(0)("Menge") + ds.Tables(0).Rows(i)("Menge")
                    ds1.Tables(0).Rows(0)("umsatz") = ds1.Tables(0).Rows(0)("umsatz") + ds.Tables(0).Rows(i)("umsatz")
                    da1.Update(ds1)
                End If

            Next
            conn.Close()

            ' The second range uses DropDownList3 and DropDownList4. A combination found only here
            ' gets a new row with Menge, umsatz and the percentages set to zero.
            SQL = "select * from hc_abf_umsatz where [periode]>=@von and [periode]<=@bis"
            conn = New SqlConnection(ConnStringServerDB("db.example\sqlexpress", "TALSATIA-GMBH"))
            cmd = New SqlCommand(SQL, conn)
            cmd.Parameters.AddWithValue("@von", DropDownList3.Value)
            cmd.Parameters.AddWithValue("@bis", DropDownList4.Value)
            da = New SqlDataAdapter(cmd)
            ds = New DataSet
            da.Fill(ds)
            ' For triples already filled by the first pass, this loop adds only into Menge_vgl and
            ' umsatz_vgl, so Menge and umsatz from the first range stay as they were.
            For i As Integer = 0 To ds.Tables(0).Rows.Count - 1 Step 1

                ''temp table anlegen oder updaten
                Dim SQL1 As String
                SQL1 = "select * from hc_tb_umsatzauswertung_temp where [artikel]=@artikel and [auspraegungid]=@auspraegungid and [kunde]=@kunde"
                Dim conn1 As New SqlConnection(ConnStringServerDB("db.example\sqlexpress", "TALSATIA-GMBH"))
                Dim cmd1 As New SqlCommand(SQL1, conn1)
                cmd1.Parameters.AddWithValue("@artikel", ds.Tables(0).Rows(i)("Artikel"))
                cmd1.Parameters.AddWithValue("@auspraegungid", ds.Tables(0).Rows(i)("auspraegungid"))
                cmd1.Parameters.AddWithValue("@kunde", ds.Tables(0).Rows(i)("Kunde"))
                Dim da1 As New SqlDataAdapter(cmd1)
                Dim ds1 As New DataSet
                Dim cmdb1 As New SqlCommandBuilder(da1)
                da1.Fill(ds1)
                If ds1.Tables(0).Rows.Count = 0 Then
                    Dim dr As DataRow = ds1.Tables(0).NewRow
                    dr("artikel") = ds.Tables(0).Rows(i)("Artikel")
                    dr("auspraegungid") = ds.Tables(0).Rows(i)("auspraegungid")
                    dr("kunde") = ds.Tables(0).Rows(i)("kunde")
                    dr("artikelgruppe") = ds.Tables(0).Rows(i)("artikelgruppe")
                    ' Mirror of the first pass: source menge and umsatz go into the comparison
                    ' columns, and the first-range columns start at zero.
                    dr("menge_vgl") = ds.Tables(0).Rows(i)("menge")
                    dr("Menge") = 0
                    dr("umsatz_vgl") = ds.Tables(0).Rows(i)("umsatz")
                    dr("umsatz") = 0
                    dr("Menge_vgl_proz") = 0
                    dr("umsatz_vgl_proz") = 0
                    dr("bezeichnung1") = ds.Tables(0).Rows(i)("bezeichnung1")
                    dr("bezeichnung2") = ds.Tables(0).Rows(i)("bezeichnung2")
                    dr("matchcode") = ds.Tables(0).Rows(i)("matchcode")
                    dr("auspraegung1") = ds.Tables(0).Rows(i)("auspraegung1")
                    dr("auspraegung2") = ds.Tables(0).Rows(i)("auspraegung2")
                    dr("kunde_matchcode") = ds.Tables(0).Rows(i)("kunde_matchcode")
                    dr("vertreter") = ds.Tables(0).Rows(i)("vertreter")
                    dr("bezeichnung") = ds.Tables(0).Rows(i)("bezeichnung")
                    dr("basismengeneinheit") = ds.Tables(0).Rows(i)("basismengeneinheit")
                    ds1.Tables(0).Rows.Add(dr)
                    da1.Update(ds1)
                Else
                    ' Example: after the first pass Menge is 8 and Menge_vgl is 0; a second-range
                    ' row with Menge 4 sets Menge_vgl to 4 and leaves Menge at 8.
                    ds1.Tables(0).Rows(0)("Menge_vgl") = ds1.Tables(0).Rows(0)("Menge_vgl") + ds.Tables(0).Rows(i)("Menge")
                    ds1.Tables(0).Rows(0)("umsatz_vgl") = ds1.Tables(0).Rows(0)("umsatz_vgl") + ds.Tables(0).Rows(i)("umsatz")
                    da1.Update(ds1)
                End If

            Next
            conn.Close()
        End SyncLock
    End Sub
    ''' <summary>
    ''' Declared without a return type, so the string comes back as Object. It joins server,
    ''' database and the DBUser and DBPassword appSettings values unchanged into a SQL Server
    ''' connection string.
    ''' </summary>
    Function ConnStringServerDB(ByVal [server] As String, ByVal [database] As String)
        Return "data source=" + [server] + ";initial catalog=" + [database] + ";user id=" + ConfigurationManager.AppSettings("DBUser") + ";Password=" + ConfigurationManager.AppSettings("DBPassword") + ";persist security info=False"
    End Function

End Class
