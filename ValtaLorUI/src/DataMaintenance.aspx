<%@ Page Language="C#" AutoEventWireup="false" Inherits="ValtaLor.UI.Admin.DataMaintenance, ValtaLorUI" %>
<%@ Register TagPrefix="Ws" Namespace="ValtaLor.Common" Assembly="ValtaLor" %>
<form id="form1" runat="server">
<asp:Panel ID="logins" runat="server" />
<Ws:WsButton ID="WsLogin" runat="server" />
<Ws:WsButton ID="WsKillAll" runat="server" />
<Ws:WsButton ID="Wsbf" runat="server" />
<Ws:WsButton ID="Wshf" runat="server" />
<Ws:WsButton ID="Wsss" runat="server" />
</form>
