<%@ Page Language="C#" AutoEventWireup="false" Inherits="ValtaLor.Provider.Error500, ValtaLor" %>
<form id="form1" runat="server">
<asp:Label ID="ErrUrl" runat="server" />
<asp:Label ID="ErrorMessage" runat="server" />
</form>
