<%@ Page Language="VB" AutoEventWireup="false" CodeBehind="PX_Vertreterauskunft.aspx.vb" Inherits="CRM_Evolution.PX_Vertreterauskunft" %>
<!DOCTYPE html>
<html>
<head><meta charset="utf-8" /><title>Vertreterauskunft</title><link rel="stylesheet" href="Content/Site.css" /></head>
<body>
<form id="form1" runat="server">
<asp:Image ID="Image1" runat="server" ImageUrl="~/Images/logo.png" AlternateText="Logo" />
<h1>Vertreterauskunft</h1>
<p>Vertreter: <asp:TextBox ID="TextBox1" runat="server" /> <asp:Button ID="Button1" runat="server" Text="Aktualisieren" /></p>
<ej:Grid ID="Grid1" runat="server" DataSourceID="SqlDataSource1" />
<asp:SqlDataSource ID="SqlDataSource1" runat="server" ConnectionString="<%$ ConnectionStrings:TALSATIA-GMBH %>"
    SelectCommand="select * from hc_abf_umsatz where Vertreter = @Vertreter">
  <SelectParameters><asp:SessionParameter Name="Vertreter" SessionField="ueb_vertreter" /></SelectParameters>
</asp:SqlDataSource>
</form>
</body>
</html>
