<%@ Page Language="C#" AutoEventWireup="false" Inherits="ValtaLor.UI.Admin.UserGroup, ValtaLorUI" %>
<%@ Register TagPrefix="Ws" Namespace="ValtaLor.Common" Assembly="ValtaLor" %>
<form id="form1" runat="server">
<Ws:WsButton ID="WsEdit" runat="server" />
</form>
