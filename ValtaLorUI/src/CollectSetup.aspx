<%@ Page Language="C#" AutoEventWireup="false" Inherits="ValtaLor.UI.Admin.CollectSetup, ValtaLorUI" %>
<%@ Register TagPrefix="Ws" Namespace="ValtaLor.Common" Assembly="ValtaLor" %>
<form id="form1" runat="server">
<Ws:WsButton ID="WsMain" runat="server" />
</form>
