<%@ Page Language="C#" AutoEventWireup="false" Inherits="ValtaLor.UI.Admin.EssayClass, ValtaLorUI" %>
<%@ Register TagPrefix="Ws" Namespace="ValtaLor.Common" Assembly="ValtaLor" %>
<form id="form1" runat="server">
<Ws:WsTreeView ID="EssayClassList" runat="server" />
<Ws:WsButton ID="WsXml" runat="server" />
<Ws:WsButton ID="WsEdit" runat="server" />
</form>
