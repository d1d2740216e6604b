<%@ Page Language="VB" AutoEventWireup="false" CodeBehind="CRM_Berichte_Unter_Berichte.aspx.vb" Inherits="CRM_Evolution.CRM_Berichte_Unter_Berichte" %>
<!DOCTYPE html>
<html>
<head><meta charset="utf-8" /><title>Berichte</title><link rel="stylesheet" href="Content/Site.css" /></head>
<body>
<form id="form1" runat="server">
<h1>Berichte</h1>
<ej:Grid ID="Grid1" runat="server" DataSourceID="SqlDataSource1">
  <Columns>
    <ej:Column Field="Lfd_Nr" HeaderText="Nr" IsPrimaryKey="true" />
    <ej:Column Field="Vertreter" HeaderText="Vertreter" />
    <ej:Column Field="Datum" HeaderText="Datum" />
    <ej:Column Field="Adresse_Matchcode" HeaderText="Adresse" />
    <ej:Column Field="Status" HeaderText="Status" />
    <ej:Column Field="Betreff" HeaderText="Betreff" />
  </Columns>
  <EditSettings AllowAdding="false" AllowEditing="true" AllowDeleting="true" />
</ej:Grid>
<asp:SqlDataSource ID="SqlDataSource1" runat="server" ConnectionString="<%$ ConnectionStrings:CRM_HC %>"
    SelectCommand="select * from CRM_Berichte"
    UpdateCommand="update CRM_Berichte set Vertreter=@Vertreter, Datum=@Datum, Adresse_Matchcode=@Adresse_Matchcode, Status=@Status, Betreff=@Betreff where Lfd_Nr=@Lfd_Nr"
    DeleteCommand="delete from CRM_Berichte where Lfd_Nr=@Lfd_Nr" />
</form>
</body>
</html>
