<%@ Page Language="C#" AutoEventWireup="false" Inherits="ValtaLor.UI.Admin.CollectionOldBookEdit, ValtaLorUI" %>
<%@ Register TagPrefix="Ws" Namespace="ValtaLor.Common" Assembly="ValtaLor" %>
<form id="form1" runat="server">
<asp:ListBox ID="BookID" runat="server" />
<Ws:WsButton ID="WsSearch" runat="server" />
<Ws:TextBox ID="SearchText" runat="server" />
<Ws:WsButton ID="WsEdit" runat="server" />
<input type="hidden" id="WsEditID" runat="server" />
</form>
