<%@ Page Language="VB" AutoEventWireup="false" CodeBehind="CRM_Berichte.aspx.vb" Inherits="CRM_Evolution.CRM_Berichte" %>
<!DOCTYPE html>
<html>
<head><meta charset="utf-8" /><title>Berichte</title><link rel="stylesheet" href="Content/Site.css" /></head>
<body>
<form id="form1" runat="server">
<asp:ScriptManager ID="ScriptManager1" runat="server" />
<asp:Image ID="Image1" runat="server" ImageUrl="~/Images/logo.png" AlternateText="Logo" />
<ej:Menu ID="Menu1" runat="server">
<ej:MenuItem ID="ControlCenter" runat="server" Text="ControlCenter" Url="CRM_Main.aspx" />
<ej:MenuItem ID="Kunden" runat="server" Text="Kunden" Url="Kunden.aspx"><ej:MenuItem runat="server" Text="Adressliste" Url="10_Adressliste.aspx" /><ej:MenuItem runat="server" Text="Interessent neu" Url="CRM_Interessent.aspx" /></ej:MenuItem>
<ej:MenuItem ID="Angebote" runat="server" Text="Angebote" Url="CRM_Angebot_neu.aspx"><ej:MenuItem runat="server" Text="Angebotsmuster" Url="crm_angebote_muster_login.aspx" /></ej:MenuItem>
<ej:MenuItem ID="Kalender" runat="server" Text="Kalender" Url="CRM_Kalender.aspx" />
<ej:MenuItem ID="Aufgaben" runat="server" Text="Aufgaben" Url="CRM_Aufgaben.aspx" />
<ej:MenuItem ID="Tickets" runat="server" Text="Tickets" Url="CRM_AufgabenTickets.aspx"><ej:MenuItem runat="server" Text="Ticketbaum" Url="CRM_Ticket_Unter_Ticket.aspx" /></ej:MenuItem>
<ej:MenuItem ID="Berichte" runat="server" Text="Berichte" Url="CRM_Berichte.aspx" />
<ej:MenuItem ID="Auskünfte" runat="server" Text="Auskünfte"><ej:MenuItem runat="server" Text="Lagerauskunft" Url="CRM_Lagerauskunft.aspx" /><ej:MenuItem runat="server" Text="Kundenpositionen" Url="kd_auskunft_positionen.aspx" /><ej:MenuItem runat="server" Text="Umsatzauswertung" Url="CRM_Umsatzauswertung.aspx" /><ej:MenuItem runat="server" Text="Vertreterauskunft" Url="PX_Vertreterauskunft.aspx" /></ej:MenuItem>
<ej:MenuItem ID="Dokumente" runat="server" Text="Dokumente" Url="CRM_Dokumente.aspx" />
<ej:MenuItem ID="Wettbewerb" runat="server" Text="Wettbewerb" Url="CRM_Wettbewerb.aspx" />
<ej:MenuItem ID="Kommunikation" runat="server" Text="Kommunikation" Url="CRM_Kommunikation.aspx" />
</ej:Menu>
<h1>Berichte</h1>
<p>Benutzer: <asp:TextBox ID="TXTUser" runat="server" /> Adresse: <asp:TextBox ID="TXTAdresse" runat="server" /></p>
<p>Bericht Nr.: <asp:TextBox ID="TextBox1" runat="server" /></p>
<asp:Panel ID="Panel1" runat="server">
<p><ej:Button ID="Button1" runat="server" Text="Neu" /> <ej:Button ID="Button2" runat="server" Text="Speichern" /></p>
<table>
<tr><td>Vertreter</td><td><ej:DropDownList ID="DropDownList1" runat="server" /></td></tr>
<tr><td>Datum</td><td><ej:DatePicker ID="Datepicker1" runat="server" /></td></tr>
<tr><td>Status</td><td><ej:DropDownList ID="DropDownList2" runat="server" /></td></tr>
<tr><td>Adresse</td><td><ej:DropDownList ID="DropDownList3" runat="server" /></td></tr>
<tr><td>Betreff</td><td><ej:MaskEdit ID="MaskEdit1" runat="server" /></td></tr>
<tr><td>Beschreibung</td><td><ej:RTE ID="RTE1" runat="server" /></td></tr>
</table>
</asp:Panel>
<ej:Grid ID="Grid1" runat="server" DataSourceID="SqlDataSource1">
  <Columns>
    <ej:Column Field="Lfd_Nr" HeaderText="Nr" IsPrimaryKey="true" />
    <ej:Column Field="Vertreter" HeaderText="Vertreter" />
    <ej:Column Field="Datum" HeaderText="Datum" />
    <ej:Column Field="Adresse_Matchcode" HeaderText="Adresse" />
    <ej:Column Field="Status" HeaderText="Status" />
    <ej:Column Field="Betreff" HeaderText="Betreff" />
  </Columns>
  <EditSettings AllowAdding="false" AllowEditing="true" AllowDeleting="true" />
</ej:Grid>
<asp:SqlDataSource ID="SqlDataSource1" runat="server" ConnectionString="<%$ ConnectionStrings:CRM_HC %>"
    SelectCommand="select * from CRM_Berichte"
    UpdateCommand="update CRM_Berichte set Vertreter=@Vertreter, Datum=@Datum, Adresse_Matchcode=@Adresse_Matchcode, Status=@Status, Betreff=@Betreff where Lfd_Nr=@Lfd_Nr"
    DeleteCommand="delete from CRM_Berichte where Lfd_Nr=@Lfd_Nr" />
</form>
</body>
</html>
