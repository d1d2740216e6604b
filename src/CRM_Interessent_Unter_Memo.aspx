<%@ Page Language="VB" AutoEventWireup="false" CodeBehind="CRM_Interessent_Unter_Memo.aspx.vb" Inherits="CRM_Evolution.CRM_Interessent_Unter_Memo" %>
<!DOCTYPE html>
<html>
<head><meta charset="utf-8" /><title>Memo</title><link rel="stylesheet" href="Content/Site.css" /></head>
<body>
<form id="form1" runat="server">
<h1>Memo</h1>
<ej:RTE ID="RTE1" runat="server" />
</form>
</body>
</html>
