<%@ Page Language="C#" AutoEventWireup="false" Inherits="ValtaLor.UI.Author.BookVoteList, ValtaLorUI" %>
<%@ Register TagPrefix="Ws" Namespace="ValtaLor.Common" Assembly="ValtaLor" %>
<form id="form1" runat="server">
<asp:ListBox ID="BookIDs" runat="server" />
<Ws:WsButton ID="WsDel" runat="server" />
<asp:Panel ID="searchs" runat="server" />
<Ws:WsButton ID="WsSearch" runat="server" />
<input type="hidden" id="WsState" runat="server" />
</form>
