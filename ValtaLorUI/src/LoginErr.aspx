<%@ Page Language="C#" AutoEventWireup="false" Inherits="ValtaLor.UI.Admin.LoginErr, ValtaLorUI" %>
<form id="form1" runat="server">
<asp:Label ID="ErrorMessage" runat="server" />
</form>
