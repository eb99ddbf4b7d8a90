<%@ Page Language="C#" AutoEventWireup="false" Inherits="ValtaLor.UI.Admin.CollectionRuleBookEdit, ValtaLorUI" %>
<%@ Register TagPrefix="Ws" Namespace="ValtaLor.Common" Assembly="ValtaLor" %>
<form id="form1" runat="server">
<asp:Panel ID="searchs" runat="server" />
<asp:ListBox ID="BookID" runat="server" />
<Ws:TextBox ID="SearchText" runat="server" />
<input type="hidden" id="WsEditID" runat="server" />
</form>
