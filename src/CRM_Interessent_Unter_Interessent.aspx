<%@ Page Language="VB" AutoEventWireup="false" CodeBehind="CRM_Interessent_Unter_Interessent.aspx.vb" Inherits="CRM_Evolution.CRM_Interessent_Unter_Interessent" %>
<!DOCTYPE html>
<html>
<head><meta charset="utf-8" /><title>Interessent</title><link rel="stylesheet" href="Content/Site.css" /></head>
<body>
<form id="form1" runat="server">
<h1>Interessent</h1>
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
</form>
</body>
</html>
