<%@ Page Language="VB" AutoEventWireup="false" CodeBehind="crm_login.aspx.vb" Inherits="CRM_Evolution.crm_login" %>
<!DOCTYPE html>
<html>
<head><meta charset="utf-8" /><title>CRM Anmeldung</title><link rel="stylesheet" href="Content/Site.css" /></head>
<body>
<form id="form1" runat="server">
<asp:Image ID="Image1" runat="server" ImageUrl="~/Images/logo.png" AlternateText="Logo" />
<h1>CRM Anmeldung</h1>
<table>
<tr><td>Benutzer:</td><td><input type="text" id="Text1" name="Text1" /></td></tr>
<tr><td>Kennwort:</td><td><input type="password" id="Password1" name="Password1" /></td></tr>
</table>
<asp:ImageButton ID="ImageButton1" runat="server" ImageUrl="~/Images/login.png" AlternateText="Anmelden" />
</form>
</body>
</html>
