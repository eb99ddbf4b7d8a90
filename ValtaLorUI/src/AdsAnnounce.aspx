<%@ Page Language="C#" AutoEventWireup="false" Inherits="ValtaLor.UI.Admin.AdsAnnounce, ValtaLorUI" %>
<%@ Register TagPrefix="Ws" Namespace="ValtaLor.Common" Assembly="ValtaLor" %>
<form id="form1" runat="server">
<Ws:WsButton ID="WsDel" runat="server" />
<Ws:WsButton ID="WsMakeXml" runat="server" />
<input type="hidden" id="WsEditID" runat="server" />
</form>
