<%@ Page Language="VB" AutoEventWireup="false" CodeBehind="CRM_Route.aspx.vb" Inherits="CRM_Evolution.CRM_Route" %>
<!DOCTYPE html>
<html>
<head><meta charset="utf-8" /><title>Route</title><link rel="stylesheet" href="Content/Site.css" /></head>
<body>
<h1>Route</h1>
</body>
</html>
