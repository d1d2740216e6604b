<%@ Page Language="VB" AutoEventWireup="false" CodeBehind="CRM_Tourenplaner.aspx.vb" Inherits="CRM_Evolution.CRM_Tourenplaner" %>
<!DOCTYPE html>
<html>
<head><meta charset="utf-8" /><title>Tourenplaner</title><link rel="stylesheet" href="Content/Site.css" /></head>
<body>
<form id="form1" runat="server">
<asp:ScriptManager ID="ScriptManager1" runat="server" />
<asp:Image ID="Image1" runat="server" ImageUrl="~/Images/logo.png" AlternateText="Logo" />
<h1>Tourenplaner</h1>
</form>
</body>
</html>
