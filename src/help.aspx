<%@ Page Language="VB" AutoEventWireup="false" CodeBehind="help.aspx.vb" Inherits="help" %>
<html>
<body>
<form id="form1" runat="server">
	<% HelpLinks() %>
</form>
</body>
</html>
