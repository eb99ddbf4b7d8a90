<%@ Page Language="C#" AutoEventWireup="false" Inherits="ValtaLor.UI.Admin.Xs520WbList, ValtaLorUI" %>
<%@ Register TagPrefix="Ws" Namespace="ValtaLor.Common" Assembly="ValtaLor" %>
<form id="form1" runat="server">
<Ws:WsButton ID="WsDel" runat="server" />
<Ws:WsButton ID="WsCheck" runat="server" />
<Ws:WsButton ID="WsReCheck" runat="server" />
<Ws:WsButton ID="WsJCheck" runat="server" />
<Ws:WsButton ID="WsJReCheck" runat="server" />
</form>
