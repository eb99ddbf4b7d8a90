<%@ Page Language="C#" AutoEventWireup="false" Inherits="ValtaLor.UI.Author.Book, ValtaLorUI" %>
<form id="form1" runat="server">
<input type="hidden" id="WsEditID" runat="server" />
</form>
