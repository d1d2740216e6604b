<%@ Page Language="VB" AutoEventWireup="false" CodeBehind="CRM_Angebot_neu.aspx.vb" Inherits="CRM_Evolution.CRM_Angebot_neu" %>
<!DOCTYPE html>
<html>
<head><meta charset="utf-8" /><title>Angebot</title><link rel="stylesheet" href="Content/Site.css" /></head>
<body>
<form id="form1" runat="server">
<asp:PlaceHolder ID="PlaceHolder1" runat="server" />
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
<h1>Angebot</h1>
<p>Benutzer: <asp:TextBox ID="TXTUser" runat="server" /> Adresse: <asp:TextBox ID="TXTAdresse" runat="server" /></p>
<h2><asp:Label ID="Label12" runat="server" Text="Adresse" /></h2>
<table>
<tr><td><asp:Label ID="Label20" runat="server" Text="Auswahl" /></td><td><asp:DropDownList ID="DropDownList2" runat="server" /></td></tr>
<tr><td><asp:Label ID="Label1" runat="server" Text="Anrede" /></td><td><asp:DropDownList ID="DropDownList1" runat="server"><asp:ListItem>Herr</asp:ListItem><asp:ListItem>Frau</asp:ListItem><asp:ListItem>Firma</asp:ListItem></asp:DropDownList></td></tr>
<tr><td><asp:Label ID="Label2" runat="server" Text="Name" /></td><td><asp:TextBox ID="TextBox1" runat="server" /></td></tr>
<tr><td><asp:Label ID="Label3" runat="server" Text="Name 2" /></td><td><asp:TextBox ID="TextBox2" runat="server" /></td></tr>
<tr><td><asp:Label ID="Label4" runat="server" Text="Zusatz" /></td><td><asp:TextBox ID="TextBox3" runat="server" /></td></tr>
<tr><td><asp:Label ID="Label5" runat="server" Text="Straße" /></td><td><asp:TextBox ID="TextBox4" runat="server" /></td></tr>
<tr><td><asp:Label ID="Label6" runat="server" Text="Land / PLZ / Ort" /></td><td><asp:TextBox ID="TextBox5" runat="server" /> <asp:TextBox ID="TextBox6" runat="server" /> <asp:TextBox ID="TextBox7" runat="server" /></td></tr>
<tr><td><asp:Label ID="Label7" runat="server" Text="Telefon" /></td><td><asp:TextBox ID="TextBox8" runat="server" /></td></tr>
<tr><td><asp:Label ID="Label8" runat="server" Text="Telefax" /></td><td><asp:TextBox ID="TextBox9" runat="server" /></td></tr>
<tr><td><asp:Label ID="Label9" runat="server" Text="E-Mail" /></td><td><asp:TextBox ID="TextBox10" runat="server" /></td></tr>
<tr><td><asp:Label ID="Label10" runat="server" Text="Homepage" /></td><td><asp:TextBox ID="TextBox11" runat="server" /></td></tr>
</table>
<h2><asp:Label ID="Label13" runat="server" Text="Angebot" /></h2>
<table>
<tr><td><asp:Label ID="Label14" runat="server" Text="Angebotsnummer" /></td><td><asp:TextBox ID="TextBox12" runat="server" /></td></tr>
<tr><td><asp:Label ID="Label16" runat="server" Text="Datum" /></td><td><asp:TextBox ID="TextBox14" runat="server" /></td></tr>
<tr><td><asp:Label ID="Label15" runat="server" Text="Gültig bis" /></td><td><asp:TextBox ID="TextBox13" runat="server" /></td></tr>
<tr><td>Einleitung</td><td><ej:RTE ID="RTE1" runat="server" /></td></tr>
</table>
<h2><asp:Label ID="Label17" runat="server" Text="Positionen" /></h2>
<ej:Grid ID="Grid1" runat="server" DataSourceID="SqlDataSource1">
  <Columns>
    <ej:Column Field="Nr" HeaderText="Nr" IsPrimaryKey="true" />
    <ej:Column Field="Adresse" HeaderText="Adresse" />
    <ej:Column Field="Menge" HeaderText="Menge" />
    <ej:Column Field="Einheit" HeaderText="Einheit" />
    <ej:Column Field="Preis" HeaderText="Preis" />
    <ej:Column Field="Artikel" HeaderText="Artikel" />
  </Columns>
  <EditSettings AllowAdding="true" AllowEditing="true" AllowDeleting="true" />
</ej:Grid>
<asp:SqlDataSource ID="SqlDataSource1" runat="server" ConnectionString="<%$ ConnectionStrings:CRM_HC %>"
    SelectCommand="select * from CRM_Angebotspositionen where Adresse = @Adresse"
    InsertCommand="insert into CRM_Angebotspositionen (Adresse, Menge, Einheit, Preis, Artikel) values (@Adresse, @Menge, @Einheit, @Preis, @Artikel)"
    UpdateCommand="update CRM_Angebotspositionen set Adresse=@Adresse, Menge=@Menge, Einheit=@Einheit, Preis=@Preis, Artikel=@Artikel where Nr=@Nr"
    DeleteCommand="delete from CRM_Angebotspositionen where Nr=@Nr">
  <SelectParameters><asp:ControlParameter Name="Adresse" ControlID="TXTAdresse" PropertyName="Text" /></SelectParameters>
</asp:SqlDataSource>
<table>
<tr><td><asp:Label ID="Label18" runat="server" Text="Schlusstext" /></td><td><ej:RTE ID="RTE2" runat="server" /></td></tr>
<tr><td><asp:Label ID="Label19" runat="server" Text="Bearbeiter" /></td><td><asp:TextBox ID="TextBox15" runat="server" /></td></tr>
</table>
</form>
</body>
</html>
