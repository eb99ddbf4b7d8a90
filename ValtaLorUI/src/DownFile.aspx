<%@ Page Language="C#" AutoEventWireup="false" Inherits="ValtaLor.UI.Admin.DownFile, ValtaLorUI" %>
<form id="form1" runat="server">
<asp:Button ID="WsEdit" runat="server" />
<input type="hidden" id="WsEditID" runat="server" />
</form>
