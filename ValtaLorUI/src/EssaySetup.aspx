<%@ Page Language="C#" AutoEventWireup="false" Inherits="ValtaLor.UI.Admin.EssaySetup, ValtaLorUI" %>
<%@ Register TagPrefix="Ws" Namespace="ValtaLor.Common" Assembly="ValtaLor" %>
<form id="form1" runat="server">
<Ws:WsButton ID="WsMoneys" runat="server" />
<asp:Panel ID="main" runat="server" />
</form>
