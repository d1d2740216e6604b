<%@ Page Language="VB" AutoEventWireup="false" CodeBehind="CRM_Umsatzauswertung.aspx.vb" Inherits="CRM_Evolution.CRM_Umsatzauswertung" %>
<!DOCTYPE html>
<html>
<head><meta charset="utf-8" /><title>Umsatzauswertung</title><link rel="stylesheet" href="Content/Site.css" /></head>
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
<h1><asp:Label ID="Label5" runat="server" Text="Umsatzauswertung" /></h1>
<table>
<tr><td><asp:Label ID="Label1" runat="server" Text="Zeitraum von" /></td><td><asp:Label ID="Label3" runat="server" Text="Vergleich von" /></td></tr>
<tr><td><ej:DropDownList ID="DropDownList1" runat="server"><Items><ej:DropDownListItem Text="202501" Value="202501" /><ej:DropDownListItem Text="202502" Value="202502" /><ej:DropDownListItem Text="202601" Value="202601" /><ej:DropDownListItem Text="202602" Value="202602" /></Items></ej:DropDownList></td><td><ej:DropDownList ID="DropDownList3" runat="server"><Items><ej:DropDownListItem Text="202501" Value="202501" /><ej:DropDownListItem Text="202502" Value="202502" /><ej:DropDownListItem Text="202601" Value="202601" /><ej:DropDownListItem Text="202602" Value="202602" /></Items></ej:DropDownList></td></tr>
<tr><td><asp:Label ID="Label2" runat="server" Text="Zeitraum bis" /></td><td><asp:Label ID="Label4" runat="server" Text="Vergleich bis" /></td></tr>
<tr><td><ej:DropDownList ID="DropDownList2" runat="server"><Items><ej:DropDownListItem Text="202501" Value="202501" /><ej:DropDownListItem Text="202502" Value="202502" /><ej:DropDownListItem Text="202601" Value="202601" /><ej:DropDownListItem Text="202602" Value="202602" /></Items></ej:DropDownList></td><td><ej:DropDownList ID="DropDownList4" runat="server"><Items><ej:DropDownListItem Text="202501" Value="202501" /><ej:DropDownListItem Text="202502" Value="202502" /><ej:DropDownListItem Text="202601" Value="202601" /><ej:DropDownListItem Text="202602" Value="202602" /></Items></ej:DropDownList></td></tr>
</table>
<p><asp:Button ID="Button1" runat="server" Text="Auswerten" /></p>
<ej:Grid ID="Grid1" runat="server" DataSourceID="SqlDataSource1" />
<asp:SqlDataSource ID="SqlDataSource1" runat="server" ConnectionString="<%$ ConnectionStrings:TALSATIA-GMBH %>"
    SelectCommand="select * from hc_tb_umsatzauswertung_temp" />
</form>
</body>
</html>
