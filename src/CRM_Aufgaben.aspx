<%@ Page Language="VB" AutoEventWireup="false" CodeBehind="CRM_Aufgaben.aspx.vb" Inherits="CRM_Evolution.CRM_Aufgaben" %>
<!DOCTYPE html>
<html>
<head><meta charset="utf-8" /><title>Aufgaben</title><link rel="stylesheet" href="Content/Site.css" /></head>
<body>
<form id="form1" runat="server">
<asp:ScriptManager ID="ScriptManager1" runat="server" />
<asp:Image ID="Image1" runat="server" ImageUrl="~/Images/logo.png" AlternateText="Logo" />
<ej:Menu ID="Menu1" runat="server">
<ej:MenuItem ID="ControlCenter" runat="server" Text="ControlCenter" Url="CRM_Main.aspx" />
<ej:MenuItem ID="Kunden" runat="server" Text="Kunden" Url="Kunden.aspx"><ej:MenuItem runat="server" Text="Adressliste" Url="10_Adressliste.aspx" /><ej:MenuItem runat="server" Text="Interessent neu" Url="CRM_Interessent.aspx" /></ej:MenuItem>
<ej:MenuItem ID="Kalender" runat="server" Text="Kalender" Url="CRM_Kalender.aspx" />
<ej:MenuItem ID="Aufgaben" runat="server" Text="Aufgaben" Url="CRM_Aufgaben.aspx" />
<ej:MenuItem ID="Tickets" runat="server" Text="Tickets" Url="CRM_AufgabenTickets.aspx"><ej:MenuItem runat="server" Text="Ticketbaum" Url="CRM_Ticket_Unter_Ticket.aspx" /></ej:MenuItem>
<ej:MenuItem ID="Berichte" runat="server" Text="Berichte" Url="CRM_Berichte.aspx" />
<ej:MenuItem ID="Auskünfte" runat="server" Text="Auskünfte"><ej:MenuItem runat="server" Text="Lagerauskunft" Url="CRM_Lagerauskunft.aspx" /><ej:MenuItem runat="server" Text="Kundenpositionen" Url="kd_auskunft_positionen.aspx" /><ej:MenuItem runat="server" Text="Umsatzauswertung" Url="CRM_Umsatzauswertung.aspx" /><ej:MenuItem runat="server" Text="Vertreterauskunft" Url="PX_Vertreterauskunft.aspx" /></ej:MenuItem>
<ej:MenuItem ID="Dokumente" runat="server" Text="Dokumente" Url="CRM_Dokumente.aspx" />
<ej:MenuItem ID="Wettbewerb" runat="server" Text="Wettbewerb" Url="CRM_Wettbewerb.aspx" />
<ej:MenuItem ID="Kommunikation" runat="server" Text="Kommunikation" Url="CRM_Kommunikation.aspx" />
</ej:Menu>
<h1>Aufgaben</h1>
<p>Benutzer: <asp:TextBox ID="TXTUser" runat="server" /> Adresse: <asp:TextBox ID="TXTAdresse" runat="server" /></p>
<ej:Grid ID="Grid1" runat="server" DataSourceID="SqlDataSource1" OnServerRecordClick="auswahl">
  <Columns>
    <ej:Column Field="Nr" HeaderText="Nr" IsPrimaryKey="true" />
    <ej:Column Field="Erstellt_von" HeaderText="Erstellt von" />
    <ej:Column Field="Zugewiesen_an" HeaderText="Zugewiesen an" />
    <ej:Column Field="Adresse" HeaderText="Adresse" />
    <ej:Column Field="Betreff" HeaderText="Betreff" />
    <ej:Column Field="Status" HeaderText="Status" />
    <ej:Column Field="Faellig" HeaderText="Fällig" />
  </Columns>
  <EditSettings AllowAdding="true" AllowEditing="true" AllowDeleting="true" />
</ej:Grid>
<asp:SqlDataSource ID="SqlDataSource1" runat="server" ConnectionString="<%$ ConnectionStrings:CRM_HC %>"
    SelectCommand="select * from CRM_Aufgaben"
    InsertCommand="insert into CRM_Aufgaben (Erstellt_von, Zugewiesen_an, Adresse, Betreff, Status, Faellig) values (@Erstellt_von, @Zugewiesen_an, @Adresse, @Betreff, @Status, @Faellig)"
    UpdateCommand="update CRM_Aufgaben set Erstellt_von=@Erstellt_von, Zugewiesen_an=@Zugewiesen_an, Adresse=@Adresse, Betreff=@Betreff, Status=@Status, Faellig=@Faellig where Nr=@Nr"
    DeleteCommand="delete from CRM_Aufgaben where Nr=@Nr" />
<p>Notiz:</p>
<ej:RTE ID="RTE1" runat="server" />
</form>
</body>
</html>
