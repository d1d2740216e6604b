<%@ Page Title="CRM" Language="VB" MasterPageFile="~/Site.Master" AutoEventWireup="false" CodeBehind="Default.aspx.vb" Inherits="CRM_Evolution._Default" %>
<asp:Content ID="BodyContent" ContentPlaceHolderID="MainContent" runat="server">
    <h1>CRM</h1>
    <ul>
        <li><a href="crm_login.aspx">Anmeldung</a></li>
        <li><a href="crm_angebote_muster_login.aspx">Anmeldung Angebotsmuster</a></li>
        <li><a href="CRM_Main.aspx">ControlCenter</a></li>
    </ul>
</asp:Content>
