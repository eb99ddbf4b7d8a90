<%@ Page Language="C#" AutoEventWireup="false" Inherits="ValtaLor.UI.Admin.AdsText, ValtaLorUI" %>
<%@ Register TagPrefix="Ws" Namespace="ValtaLor.Common" Assembly="ValtaLor" %>
<form id="form1" runat="server">
<Ws:WsButton ID="WsDel" runat="server" />
<Ws:WsButton ID="WsMakeXml" runat="server" />
<asp:Panel ID="edits" runat="server" />
<input type="hidden" id="WsState" runat="server" />
</form>
