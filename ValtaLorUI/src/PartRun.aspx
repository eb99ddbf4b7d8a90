<%@ Page Language="C#" AutoEventWireup="false" Inherits="ValtaLor.UI.Admin.PartRun, ValtaLorUI" %>
<%@ Register TagPrefix="Ws" Namespace="ValtaLor.Common" Assembly="ValtaLor" %>
<form id="form1" runat="server">
<asp:Button ID="LtR" runat="server" />
<asp:Button ID="LtRAll" runat="server" />
<asp:Button ID="RtL" runat="server" />
<asp:Button ID="RtLAll" runat="server" />
<Ws:WsButton ID="WsEdit" runat="server" />
<input type="hidden" id="WsEditID" runat="server" />
</form>
