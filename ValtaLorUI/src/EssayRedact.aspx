<%@ Page Language="C#" AutoEventWireup="false" Inherits="ValtaLor.UI.Admin.EssayRedact, ValtaLorUI" %>
<form id="form1" runat="server">
<asp:RadioButtonList ID="State" runat="server" />
<input type="hidden" id="WsState" runat="server" />
<input type="hidden" id="WsAuthorID" runat="server" />
</form>
