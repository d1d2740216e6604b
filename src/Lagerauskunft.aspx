<%@ Page Language="VB" AutoEventWireup="false" CodeBehind="Lagerauskunft.aspx.vb" Inherits="CRM_Evolution.Lagerauskunft" %>
<!DOCTYPE html>
<html>
<head><meta charset="utf-8" /><title>Lagerauskunft</title><link rel="stylesheet" href="Content/Site.css" /></head>
<body>
<form id="form1" runat="server">
<h1><asp:Label ID="Label1" runat="server" Text="Lagerauskunft" /></h1>
<ej:Grid ID="Grid1" runat="server" DataSourceID="SqlDataSource1" />
<asp:SqlDataSource ID="SqlDataSource1" runat="server" ConnectionString="<%$ ConnectionStrings:TALSATIA-GMBH %>"
    SelectCommand="select b.Artikelnummer, a.Bezeichnung1, b.Lagerplatz, b.Bestand from KHKLagerplatzbestaende b join KHKArtikel a on a.Artikelnummer = b.Artikelnummer order by b.Artikelnummer, b.Lagerplatz" />
</form>
</body>
</html>
