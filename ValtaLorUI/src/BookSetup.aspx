<%@ Page Language="C#" AutoEventWireup="false" Inherits="ValtaLor.UI.Admin.BookSetup, ValtaLorUI" %>
<%@ Register TagPrefix="Ws" Namespace="ValtaLor.Common" Assembly="ValtaLor" %>
<form id="form1" runat="server">
<asp:Panel ID="main" runat="server" />
<asp:Panel ID="vips" runat="server" />
<Ws:WsButton ID="WsMain" runat="server" />
<Ws:WsButton ID="WsMoneys" runat="server" />
<Ws:WsButton ID="WsVips" runat="server" />
<Ws:WsButton ID="WsEbooks" runat="server" />
</form>
