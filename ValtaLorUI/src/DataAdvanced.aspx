<%@ Page Language="C#" AutoEventWireup="false" Inherits="ValtaLor.UI.Admin.DataAdvanced, ValtaLorUI" %>
<%@ Register TagPrefix="Ws" Namespace="ValtaLor.Common" Assembly="ValtaLor" %>
<form id="form1" runat="server">
<asp:Panel ID="infos" runat="server" />
<Ws:WsButton ID="WsLogin" runat="server" />
</form>
