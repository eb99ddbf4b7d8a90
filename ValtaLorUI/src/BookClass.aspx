<%@ Page Language="C#" AutoEventWireup="false" Inherits="ValtaLor.UI.Admin.BookClass, ValtaLorUI" %>
<%@ Register TagPrefix="Ws" Namespace="ValtaLor.Common" Assembly="ValtaLor" %>
<form id="form1" runat="server">
<asp:Panel ID="edits" runat="server" />
<Ws:WsButton ID="WsXml" runat="server" />
<Ws:WsButton ID="WsEdit" runat="server" />
<input type="hidden" id="WsState" runat="server" />
</form>
