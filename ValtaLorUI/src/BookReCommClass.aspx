<%@ Page Language="C#" AutoEventWireup="false" Inherits="ValtaLor.UI.Admin.BookReCommClass, ValtaLorUI" %>
<%@ Register TagPrefix="Ws" Namespace="ValtaLor.Common" Assembly="ValtaLor" %>
<form id="form1" runat="server">
<asp:RadioButtonList ID="OutNclass" runat="server" />
<Ws:TextBox ID="BookNum" runat="server" />
<Ws:WsButton ID="WsUpdate" runat="server" />
<Ws:WsButton ID="WsDel" runat="server" />
<Ws:WsButton ID="WsEdit" runat="server" />
<input type="hidden" id="WsState" runat="server" />
</form>
