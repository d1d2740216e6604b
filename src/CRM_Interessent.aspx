<%@ Page Language="VB" AutoEventWireup="false" CodeBehind="CRM_Interessent.aspx.vb" Inherits="CRM_Evolution.CRM_Interessent" %>
<!DOCTYPE html>
<html>
<head><meta charset="utf-8" /><title>Interessent</title><link rel="stylesheet" href="Content/Site.css" /></head>
<body>
<form id="form1" runat="server">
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
<h1><asp:Label ID="Label11" runat="server" Text="Interessent neu" /></h1>
<h2><asp:Label ID="Label12" runat="server" Text="Adresse" /></h2>
<table>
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
<h2><asp:Label ID="Label13" runat="server" Text="Ansprechpartner" /></h2>
<table>
<tr><th>Anrede</th><th>Titel</th><th>Vorname</th><th>Nachname</th><th>Funktion</th><th>Abteilung</th><th>Telefon</th><th>Mobil</th><th>Telefax</th><th>E-Mail</th></tr>
<tr><td><asp:DropDownList ID="DropDownList2" runat="server"><asp:ListItem>Herr</asp:ListItem><asp:ListItem>Frau</asp:ListItem><asp:ListItem>Firma</asp:ListItem></asp:DropDownList></td><td><asp:TextBox ID="TextBox52" runat="server" /></td><td><asp:TextBox ID="TextBox46" runat="server" /></td><td><asp:TextBox ID="TextBox47" runat="server" /></td><td><asp:TextBox ID="TextBox48" runat="server" /></td><td><asp:TextBox ID="TextBox49" runat="server" /></td><td><asp:TextBox ID="TextBox50" runat="server" /></td><td><asp:TextBox ID="TextBox51" runat="server" /></td><td><asp:TextBox ID="TextBox12" runat="server" /></td><td><asp:TextBox ID="TextBox13" runat="server" /></td></tr>
<tr><td><asp:DropDownList ID="DropDownList3" runat="server"><asp:ListItem>Herr</asp:ListItem><asp:ListItem>Frau</asp:ListItem><asp:ListItem>Firma</asp:ListItem></asp:DropDownList></td><td><asp:TextBox ID="TextBox53" runat="server" /></td><td><asp:TextBox ID="TextBox14" runat="server" /></td><td><asp:TextBox ID="TextBox15" runat="server" /></td><td><asp:TextBox ID="TextBox16" runat="server" /></td><td><asp:TextBox ID="TextBox17" runat="server" /></td><td><asp:TextBox ID="TextBox18" runat="server" /></td><td><asp:TextBox ID="TextBox19" runat="server" /></td><td><asp:TextBox ID="TextBox20" runat="server" /></td><td><asp:TextBox ID="TextBox21" runat="server" /></td></tr>
<tr><td><asp:DropDownList ID="DropDownList4" runat="server"><asp:ListItem>Herr</asp:ListItem><asp:ListItem>Frau</asp:ListItem><asp:ListItem>Firma</asp:ListItem></asp:DropDownList></td><td><asp:TextBox ID="TextBox54" runat="server" /></td><td><asp:TextBox ID="TextBox22" runat="server" /></td><td><asp:TextBox ID="TextBox23" runat="server" /></td><td><asp:TextBox ID="TextBox24" runat="server" /></td><td><asp:TextBox ID="TextBox25" runat="server" /></td><td><asp:TextBox ID="TextBox26" runat="server" /></td><td><asp:TextBox ID="TextBox27" runat="server" /></td><td><asp:TextBox ID="TextBox28" runat="server" /></td><td><asp:TextBox ID="TextBox29" runat="server" /></td></tr>
<tr><td><asp:DropDownList ID="DropDownList5" runat="server"><asp:ListItem>Herr</asp:ListItem><asp:ListItem>Frau</asp:ListItem><asp:ListItem>Firma</asp:ListItem></asp:DropDownList></td><td><asp:TextBox ID="TextBox55" runat="server" /></td><td><asp:TextBox ID="TextBox30" runat="server" /></td><td><asp:TextBox ID="TextBox31" runat="server" /></td><td><asp:TextBox ID="TextBox32" runat="server" /></td><td><asp:TextBox ID="TextBox33" runat="server" /></td><td><asp:TextBox ID="TextBox34" runat="server" /></td><td><asp:TextBox ID="TextBox35" runat="server" /></td><td><asp:TextBox ID="TextBox36" runat="server" /></td><td><asp:TextBox ID="TextBox37" runat="server" /></td></tr>
<tr><td><asp:DropDownList ID="DropDownList6" runat="server"><asp:ListItem>Herr</asp:ListItem><asp:ListItem>Frau</asp:ListItem><asp:ListItem>Firma</asp:ListItem></asp:DropDownList></td><td><asp:TextBox ID="TextBox56" runat="server" /></td><td><asp:TextBox ID="TextBox38" runat="server" /></td><td><asp:TextBox ID="TextBox39" runat="server" /></td><td><asp:TextBox ID="TextBox40" runat="server" /></td><td><asp:TextBox ID="TextBox41" runat="server" /></td><td><asp:TextBox ID="TextBox42" runat="server" /></td><td><asp:TextBox ID="TextBox43" runat="server" /></td><td><asp:TextBox ID="TextBox44" runat="server" /></td><td><asp:TextBox ID="TextBox45" runat="server" /></td></tr>
</table>
<h2><asp:Label ID="Label14" runat="server" Text="Memo" /></h2>
<ej:RTE ID="RTE1" runat="server" />
<p><asp:Button ID="Button1" runat="server" Text="Speichern" /></p>
</form>
</body>
</html>
