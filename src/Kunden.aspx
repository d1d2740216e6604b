<%@ Page Language="VB" AutoEventWireup="false" CodeBehind="Kunden.aspx.vb" Inherits="CRM_Evolution.kd" %>
<!DOCTYPE html>
<html>
<head><meta charset="utf-8" /><title>Kunden</title><link rel="stylesheet" href="Content/Site.css" /></head>
<body>
<form id="form1" runat="server">
<asp:ScriptManager ID="ScriptManager1" runat="server" />
<asp:Image ID="Image2" runat="server" ImageUrl="~/Images/logo.png" AlternateText="Logo" />
<p>Benutzer: <asp:TextBox ID="TextBox2" runat="server" /></p>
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
<h1><asp:Label ID="Label1" runat="server" Text="Kunden" /></h1>
<p>Status: <asp:TextBox ID="TextBox1" runat="server" /></p>
<ej:Grid ID="Grid1" runat="server" DataSourceID="sqlkd" OnServerRowSelected="testhc" OnServerRecordDoubleClick="ev_click">
  <Columns>
    <ej:Column Field="Matchcode" HeaderText="Matchcode" />
    <ej:Column Field="Name1" HeaderText="Name" />
    <ej:Column Field="LieferOrt" HeaderText="Ort" />
    <ej:Column Field="Telefon" HeaderText="Telefon" />
  </Columns>
</ej:Grid>
<p>Notiz:</p>
<ej:RTE ID="RTE1" runat="server" />
<asp:SqlDataSource ID="sqlkd" runat="server" ConnectionString="<%$ ConnectionStrings:TALSATIA-GMBH %>"
    SelectCommand="select * from khkadressen where [gruppe]<>'LIEF' order by [matchcode]" />
<asp:SqlDataSource ID="SqlDataSource1" runat="server" ConnectionString="<%$ ConnectionStrings:TALSATIA-GMBH %>"
    SelectCommand="select * from khkvertreter" />
</form>
</body>
</html>
