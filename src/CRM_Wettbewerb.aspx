<%@ Page Language="VB" AutoEventWireup="false" CodeBehind="CRM_Wettbewerb.aspx.vb" Inherits="CRM_Evolution.CRM_Wettbewerb" %>
<!DOCTYPE html>
<html>
<head><meta charset="utf-8" /><title>Wettbewerb</title><link rel="stylesheet" href="Content/Site.css" /></head>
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
<h1>Wettbewerb</h1>
<ej:Grid ID="Grid1" runat="server" DataSourceID="SqlDataSource1">
  <Columns>
    <ej:Column Field="Nr" HeaderText="Nr" IsPrimaryKey="true" />
    <ej:Column Field="Wettbewerber" HeaderText="Wettbewerber" />
    <ej:Column Field="Produkt" HeaderText="Produkt" />
    <ej:Column Field="Preis" HeaderText="Preis" />
    <ej:Column Field="Menge" HeaderText="Menge" />
    <ej:Column Field="Datum" HeaderText="Datum" />
    <ej:Column Field="Bemerkung" HeaderText="Bemerkung" />
    <ej:Column Field="Kunde" HeaderText="Kunde" />
  </Columns>
  <EditSettings AllowAdding="true" AllowEditing="true" AllowDeleting="true" />
</ej:Grid>
<asp:SqlDataSource ID="SqlDataSource1" runat="server" ConnectionString="<%$ ConnectionStrings:CRM_HC %>"
    SelectCommand="select * from CRM_Wettbewerb"
    InsertCommand="insert into CRM_Wettbewerb (Wettbewerber, Produkt, Preis, Menge, Datum, Bemerkung, Kunde) values (@Wettbewerber, @Produkt, @Preis, @Menge, @Datum, @Bemerkung, @Kunde)"
    UpdateCommand="update CRM_Wettbewerb set Wettbewerber=@Wettbewerber, Produkt=@Produkt, Preis=@Preis, Menge=@Menge, Datum=@Datum, Bemerkung=@Bemerkung, Kunde=@Kunde where Nr=@Nr"
    DeleteCommand="delete from CRM_Wettbewerb where Nr=@Nr" />
</form>
</body>
</html>
