<%@ Page Language="C#" AutoEventWireup="false" Inherits="ValtaLor.UI.Admin.SystemUser, ValtaLorUI" %>
<%@ Register TagPrefix="Ws" Namespace="ValtaLor.Common" Assembly="ValtaLor" %>
<form id="form1" runat="server">
<Ws:WsButton ID="WsReg" runat="server" />
<Ws:WsButton ID="WsMoneys" runat="server" />
<Ws:WsButton ID="WsAuthor" runat="server" />
</form>
