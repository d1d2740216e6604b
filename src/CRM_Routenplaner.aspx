<%@ Page Language="VB" AutoEventWireup="false" CodeBehind="CRM_Routenplaner.aspx.vb" Inherits="CRM_Evolution.CRM_Routenplaner" %>
<!DOCTYPE html>
<html>
<head><meta charset="utf-8" /><title>Routenplaner</title><link rel="stylesheet" href="Content/Site.css" /></head>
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
<ej:MenuItem ID="Berichte" runat="server" Text="Berichte" Url="CRM_Berichte.aspx" />
<ej:MenuItem ID="Auskünfte" runat="server" Text="Auskünfte"><ej:MenuItem runat="server" Text="Lagerauskunft" Url="CRM_Lagerauskunft.aspx" /><ej:MenuItem runat="server" Text="Kundenpositionen" Url="kd_auskunft_positionen.aspx" /><ej:MenuItem runat="server" Text="Umsatzauswertung" Url="CRM_Umsatzauswertung.aspx" /><ej:MenuItem runat="server" Text="Vertreterauskunft" Url="PX_Vertreterauskunft.aspx" /></ej:MenuItem>
<ej:MenuItem ID="Dokumente" runat="server" Text="Dokumente" Url="CRM_Dokumente.aspx" />
<ej:MenuItem ID="Wettbewerb" runat="server" Text="Wettbewerb" Url="CRM_Wettbewerb.aspx" />
<ej:MenuItem ID="Kommunikation" runat="server" Text="Kommunikation" Url="CRM_Kommunikation.aspx" />
<ej:MenuItem ID="Routenplaner" runat="server" Text="Routenplaner" Url="CRM_Routenplaner.aspx"><ej:MenuItem runat="server" Text="Route" Url="CRM_Route.aspx" /><ej:MenuItem runat="server" Text="Tourenplaner" Url="CRM_Tourenplaner.aspx" /></ej:MenuItem>
</ej:Menu>
<h1>Routenplaner</h1>
<p>Start: <asp:TextBox ID="TextBox1" runat="server" /> <asp:Button ID="Button1" runat="server" Text="Route planen" /></p>
<h2>Kunden</h2>
<ej:Grid ID="Grid1" runat="server" DataSourceID="SqlDataSource1" />
<asp:SqlDataSource ID="SqlDataSource1" runat="server" ConnectionString="<%$ ConnectionStrings:TALSATIA-GMBH %>"
    SelectCommand="select Matchcode, Name1, LieferStrasse, LieferPLZ, LieferOrt from KHKAdressen where Gruppe <> 'LIEF' order by Matchcode" />
<h2>Vertreter</h2>
<ej:Grid ID="Grid2" runat="server" DataSourceID="SqlDataSource2" />
<asp:SqlDataSource ID="SqlDataSource2" runat="server" ConnectionString="<%$ ConnectionStrings:TALSATIA-GMBH %>"
    SelectCommand="select Vertreter, Matchcode, User_KuerzelCRM from KHKVertreter" />
</form>
</body>
</html>
