<%@ Page Language="VB" AutoEventWireup="false" CodeBehind="CRM_Berichte_Unter_Beschreibung.aspx.vb" Inherits="CRM_Evolution.CRM_Berichte_Unter_Beschreibung" %>
<!DOCTYPE html>
<html>
<head><meta charset="utf-8" /><title>Beschreibung</title><link rel="stylesheet" href="Content/Site.css" /></head>
<body>
<form id="form1" runat="server">
<h1>Beschreibung</h1>
<ej:RTE ID="RTE1" runat="server" />
</form>
</body>
</html>
