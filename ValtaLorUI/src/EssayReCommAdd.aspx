<%@ Page Language="C#" AutoEventWireup="false" Inherits="ValtaLor.UI.Admin.EssayReCommAdd, ValtaLorUI" %>
<form id="form1" runat="server">
<input type="hidden" id="WsState" runat="server" />
</form>
