<%@ Page Language="C#" AutoEventWireup="false" Inherits="ValtaLor.UI.Admin.Login, ValtaLorUI" %>
<%@ Register TagPrefix="Ws" Namespace="ValtaLor.Common" Assembly="ValtaLor" %>
<form id="form1" runat="server">
<Ws:TextBox ID="UserName" runat="server" />
<Ws:TextBox ID="PassWord" runat="server" />
<Ws:TextBox ID="VCode" runat="server" />
<asp:CheckBox ID="Cookiess" runat="server" />
<input type="hidden" id="WsState" runat="server" />
<Ws:WsButton ID="WsEdit" runat="server" />
</form>
