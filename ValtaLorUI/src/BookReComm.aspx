<%@ Page Language="C#" AutoEventWireup="false" Inherits="ValtaLor.UI.Admin.BookReComm, ValtaLorUI" %>
<%@ Register TagPrefix="Ws" Namespace="ValtaLor.Common" Assembly="ValtaLor" %>
<form id="form1" runat="server">
<Ws:WsButton ID="WsSearchA" runat="server" />
<asp:CheckBox ID="SearchType" runat="server" />
<Ws:DropDownList ID="brmid" runat="server" />
<asp:ListBox ID="BookID" runat="server" />
<asp:Panel ID="lists" runat="server" />
<Ws:WsButton ID="WsSearch" runat="server" />
<input type="hidden" id="WsState" runat="server" />
</form>
