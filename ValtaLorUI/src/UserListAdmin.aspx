<%@ Page Language="C#" AutoEventWireup="false" Inherits="ValtaLor.UI.Admin.UserListAdmin, ValtaLorUI" %>
<%@ Register TagPrefix="Ws" Namespace="ValtaLor.Common" Assembly="ValtaLor" %>
<form id="form1" runat="server">
<Ws:WsButton ID="WsSearch" runat="server" />
<Ws:WsButton ID="WsMoveGroup" runat="server" />
</form>
