<%@ Page Language="C#" AutoEventWireup="false" Inherits="ValtaLor.UI.Admin.UserAll, ValtaLorUI" %>
<%@ Register TagPrefix="Ws" Namespace="ValtaLor.Common" Assembly="ValtaLor" %>
<form id="form1" runat="server">
<asp:TextBox ID="PassWord" TextMode="Password" runat="server" />
<Ws:PassSecurity ID="PassSecurity" PassTextBox="PassWord" runat="server" />
<Ws:WsButton ID="WsEdit" runat="server" />
<input type="hidden" id="WsEditID" runat="server" />
</form>
