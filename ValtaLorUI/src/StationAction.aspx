<%@ Page Language="C#" AutoEventWireup="false" Inherits="ValtaLor.UI.Admin.StationAction, ValtaLorUI" %>
<%@ Register TagPrefix="Ws" Namespace="ValtaLor.Common" Assembly="ValtaLor" %>
<form id="form1" runat="server">
<asp:DropDownList ID="dataid" runat="server" />
<Ws:WsButton ID="WsEdit" runat="server" />
<input type="hidden" id="WsEditID" runat="server" />
</form>
