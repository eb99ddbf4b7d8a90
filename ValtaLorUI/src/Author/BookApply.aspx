<%@ Page Language="C#" AutoEventWireup="false" Inherits="ValtaLor.UI.Author.BookApply, ValtaLorUI" %>
<form id="form1" runat="server">
<input type="hidden" id="WsState" runat="server" />
</form>
