<%@ Page Language="C#" AutoEventWireup="false" Inherits="ValtaLor.UI.Author.IndexLeftLoad, ValtaLorUI" %>
<form id="form1" runat="server">
<asp:TextBox ID="code" runat="server" />
</form>
