<%@ Page Language="VB" AutoEventWireup="false" CodeBehind="CRM_AufgabenTickets.aspx.vb" Inherits="CRM_Evolution.CRM_AufgabenTickets" %>
<!DOCTYPE html>
<html>
<head><meta charset="utf-8" /><title>Tickets</title><link rel="stylesheet" href="Content/Site.css" /></head>
<body>
<form id="form1" runat="server">
<asp:Image ID="Image1" runat="server" ImageUrl="~/Images/logo.png" AlternateText="Logo" />
<ej:Menu ID="Menu1" runat="server">
<ej:MenuItem ID="ControlCenter" runat="server" Text="ControlCenter" Url="CRM_Main.aspx" />
<ej:MenuItem ID="Kunden" runat="server" Text="Kunden" Url="Kunden.aspx"><ej:MenuItem runat="server" Text="Adressliste" Url="10_Adressliste.aspx" /><ej:MenuItem runat="server" Text="Interessent neu" Url="CRM_Interessent.aspx" /></ej:MenuItem>
<ej:MenuItem ID="Angebote" runat="server" Text="Angebote" Url="CRM_Angebot_neu.aspx"><ej:MenuItem runat="server" Text="Angebotsmuster" Url="crm_angebote_muster_login.aspx" /></ej:MenuItem>
<ej:MenuItem ID="Kalender" runat="server" Text="Kalender" Url="CRM_Kalender.aspx" />
<ej:MenuItem ID="Aufgaben" runat="server" Text="Aufgaben" Url="CRM_Aufgaben.aspx" />
<ej:MenuItem ID="Berichte" runat="server" Text="Berichte" Url="CRM_Berichte.aspx" />
<ej:MenuItem ID="Auskünfte" runat="server" Text="Auskünfte"><ej:MenuItem runat="server" Text="Lagerauskunft" Url="CRM_Lagerauskunft.aspx" /><ej:MenuItem runat="server" Text="Kundenpositionen" Url="kd_auskunft_positionen.aspx" /><ej:MenuItem runat="server" Text="Umsatzauswertung" Url="CRM_Umsatzauswertung.aspx" /><ej:MenuItem runat="server" Text="Vertreterauskunft" Url="PX_Vertreterauskunft.aspx" /></ej:MenuItem>
<ej:MenuItem ID="Dokumente" runat="server" Text="Dokumente" Url="CRM_Dokumente.aspx" />
<ej:MenuItem ID="Wettbewerb" runat="server" Text="Wettbewerb" Url="CRM_Wettbewerb.aspx" />
<ej:MenuItem ID="Kommunikation" runat="server" Text="Kommunikation" Url="CRM_Kommunikation.aspx" />
</ej:Menu>
<h1>Tickets</h1>
<p>Benutzer: <asp:TextBox ID="TXTUser" runat="server" /> Adresse: <asp:TextBox ID="TXTAdresse" runat="server" /></p>
<asp:Panel ID="Panel1" runat="server">
<p><ej:Button ID="speichern1" runat="server" Text="Neu" /> <ej:Button ID="speichern0" runat="server" Text="Speichern" /></p>
<table>
<tr><td>Erstellt von</td><td><ej:DropDownList ID="DropDownList5" runat="server" /></td></tr>
<tr><td>Zugewiesen an</td><td><ej:DropDownList ID="DropDownList6" runat="server" /></td></tr>
<tr><td>Status</td><td><ej:DropDownList ID="DropDownList7" runat="server" /></td></tr>
<tr><td>Betreff</td><td><ej:MaskEdit ID="MaskEdit1" runat="server" /></td></tr>
<tr><td>Beginn</td><td><ej:DatePicker ID="Datepicker1" runat="server" /></td></tr>
<tr><td>Fällig</td><td><ej:DatePicker ID="Datepicker2" runat="server" /></td></tr>
<tr><td>Priorität</td><td><ej:DropDownList ID="DropDownList8" runat="server" /></td></tr>
<tr><td>Kunde</td><td><ej:DropDownList ID="DropDownList9" runat="server" /></td></tr>
<tr><td>Beschreibung</td><td><ej:RTE ID="RTE1" runat="server" /></td></tr>
</table>
</asp:Panel>
<ej:Grid ID="Grid1" runat="server" DataSourceID="SqlDataSource1">
  <Columns>
    <ej:Column Field="Nr" HeaderText="Nr" IsPrimaryKey="true" />
    <ej:Column Field="ParentNr" HeaderText="Übergeordnet" />
    <ej:Column Field="Erstellt_von" HeaderText="Erstellt von" />
    <ej:Column Field="Zugewiesen_an" HeaderText="Zugewiesen an" />
    <ej:Column Field="Status" HeaderText="Status" />
    <ej:Column Field="Betreff" HeaderText="Betreff" />
    <ej:Column Field="Beginn" HeaderText="Beginn" />
    <ej:Column Field="Faellig" HeaderText="Fällig" />
    <ej:Column Field="Prioritaet" HeaderText="Priorität" />
    <ej:Column Field="Kunde" HeaderText="Kunde" />
    <ej:Column Field="Beschreibung" HeaderText="Beschreibung" />
  </Columns>
  <EditSettings AllowAdding="true" AllowEditing="true" AllowDeleting="true" />
</ej:Grid>
<asp:SqlDataSource ID="SqlDataSource1" runat="server" ConnectionString="<%$ ConnectionStrings:CRM_HC %>"
    SelectCommand="select * from CRM_Tickets"
    InsertCommand="insert into CRM_Tickets (ParentNr, Erstellt_von, Zugewiesen_an, Status, Betreff, Beginn, Faellig, Prioritaet, Kunde, Beschreibung) values (@ParentNr, @Erstellt_von, @Zugewiesen_an, @Status, @Betreff, @Beginn, @Faellig, @Prioritaet, @Kunde, @Beschreibung)"
    UpdateCommand="update CRM_Tickets set ParentNr=@ParentNr, Erstellt_von=@Erstellt_von, Zugewiesen_an=@Zugewiesen_an, Status=@Status, Betreff=@Betreff, Beginn=@Beginn, Faellig=@Faellig, Prioritaet=@Prioritaet, Kunde=@Kunde, Beschreibung=@Beschreibung where Nr=@Nr"
    DeleteCommand="delete from CRM_Tickets where Nr=@Nr" />
</form>
</body>
</html>
