<%@ Page Language="C#" AutoEventWireup="false" Inherits="ValtaLor.UI.Admin.BookLot, ValtaLorUI" %>
<%@ Register TagPrefix="Ws" Namespace="ValtaLor.Common" Assembly="ValtaLor" %>
<form id="form1" runat="server">
<Ws:DropDownList ID="MakeType" runat="server" />
</form>
