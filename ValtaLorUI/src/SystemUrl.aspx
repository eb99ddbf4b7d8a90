<%@ Page Language="C#" AutoEventWireup="false" Inherits="ValtaLor.UI.Admin.SystemUrl, ValtaLorUI" %>
<%@ Register TagPrefix="Ws" Namespace="ValtaLor.Common" Assembly="ValtaLor" %>
<form id="form1" runat="server">
<Ws:WsButton ID="WsUser" runat="server" />
<Ws:WsButton ID="WsBook" runat="server" />
<Ws:WsButton ID="WsVip" runat="server" />
<Ws:WsButton ID="WsEssay" runat="server" />
<Ws:WsButton ID="WsNews" runat="server" />
<Ws:WsButton ID="WsEbook" runat="server" />
</form>
