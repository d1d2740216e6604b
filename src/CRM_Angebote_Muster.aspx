<%@ Page Language="VB" AutoEventWireup="false" CodeBehind="CRM_Angebote_Muster.aspx.vb" Inherits="CRM_Evolution.CRM_Angebote_Muster" %>
<!DOCTYPE html>
<html>
<head><meta charset="utf-8" /><title>Angebotsmuster</title><link rel="stylesheet" href="Content/Site.css" /></head>
<body>
<form id="form1" runat="server">
<asp:Image ID="Image1" runat="server" ImageUrl="~/Images/logo.png" AlternateText="Logo" />
<asp:ScriptManager ID="ScriptManager1" runat="server" />
<h1>Angebotsmuster</h1>
<p>Vertreter: <asp:TextBox ID="TextBox2" runat="server" /></p>
<ej:Grid ID="Grid1" runat="server" DataSourceID="SqlDataSource1" />
<asp:SqlDataSource ID="SqlDataSource2" runat="server" ConnectionString="<%$ ConnectionStrings:TALSATIA-GMBH %>"
    SelectCommand="select * from khkadressen where [gruppe]<>'LIEF' order by [matchcode]" />
<asp:SqlDataSource ID="SqlDataSource1" runat="server" ConnectionString="<%$ ConnectionStrings:TALSATIA-GMBH %>"
    SelectCommand="select * from KHKArtikel order by Matchcode" />
<p>Bemerkung: <asp:TextBox ID="TextBox1" runat="server" /></p>
</form>
</body>
</html>
