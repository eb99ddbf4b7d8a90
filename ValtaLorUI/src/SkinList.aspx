<%@ Page Language="C#" AutoEventWireup="false" Inherits="ValtaLor.UI.Admin.SkinList, ValtaLorUI" %>
<%@ Register TagPrefix="Ws" Namespace="ValtaLor.Common" Assembly="ValtaLor" %>
<form id="form1" runat="server">
<Ws:WsButton ID="WsDel" runat="server" />
<Ws:WsButton ID="WsEdit" runat="server" />
<input type="hidden" id="WsEditID" runat="server" />
</form>
