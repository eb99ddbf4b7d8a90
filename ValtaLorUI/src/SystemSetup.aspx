<%@ Page Language="C#" AutoEventWireup="false" Inherits="ValtaLor.UI.Admin.SystemSetup, ValtaLorUI" %>
<%@ Register TagPrefix="Ws" Namespace="ValtaLor.Common" Assembly="ValtaLor" %>
<form id="form1" runat="server">
<Ws:WsButton ID="WsMain" runat="server" />
<Ws:WsButton ID="WsWebSite" runat="server" />
<Ws:WsButton ID="WsSkin" runat="server" />
<Ws:WsButton ID="WsUpDown" runat="server" />
<Ws:WsButton ID="WsReMark" runat="server" />
<Ws:WsButton ID="WsSecurity" runat="server" />
</form>
