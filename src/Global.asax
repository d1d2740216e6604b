<%@ Application Language="VB" Codebehind="Global.asax.vb" Inherits="CRM_Evolution.Global_asax" %>
