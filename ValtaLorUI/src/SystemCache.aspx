<%@ Page Language="C#" AutoEventWireup="false" Inherits="ValtaLor.UI.Admin.SystemCache, ValtaLorUI" %>
<%@ Register TagPrefix="Ws" Namespace="ValtaLor.Common" Assembly="ValtaLor" %>
<form id="form1" runat="server">
<Ws:WsButton ID="WsAll" runat="server" />
<Ws:WsButton ID="WsAdminForum" runat="server" />
<Ws:WsButton ID="WsAdminRun" runat="server" />
<Ws:WsButton ID="WsAdminOther" runat="server" />
<Ws:WsButton ID="WsAdmin" runat="server" />
<Ws:WsButton ID="WsWeb" runat="server" />
<Ws:WsButton ID="WsConfig" runat="server" />
</form>
