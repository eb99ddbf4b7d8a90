<%@ Page Language="C#" AutoEventWireup="false" Inherits="ValtaLor.UI.Admin.NewsClass, ValtaLorUI" %>
<%@ Register TagPrefix="Ws" Namespace="ValtaLor.Common" Assembly="ValtaLor" %>
<form id="form1" runat="server">
<asp:Panel ID="edits" runat="server" />
<Ws:WsButton ID="WsEdit" runat="server" />
</form>
