<%@ Page Language="C#" AutoEventWireup="false" Inherits="ValtaLor.Provider.Installer, ValtaLor" %>
<form id="form1" runat="server">
<asp:Panel ID="License" runat="server" />
<asp:Panel ID="Tests" runat="server" />
<asp:Label ID="RunText" runat="server" />
<asp:Panel ID="ConnectToDb" runat="server" />
<asp:Label ID="ErrConnectDb" runat="server" />
<asp:TextBox ID="db_server" runat="server" />
<asp:TextBox ID="db_login" runat="server" />
<asp:TextBox ID="db_password" runat="server" />
<asp:RadioButtonList ID="db_Connect" runat="server" />
<asp:Panel ID="SelectDb" runat="server" />
<asp:DropDownList ID="db_name_list" runat="server" />
<asp:TextBox ID="db_newname" runat="server" />
<asp:Panel ID="ScriptOptions" runat="server" />
<asp:CheckBox ID="chkScriptTable" runat="server" />
<asp:CheckBox ID="chkScriptProsc" runat="server" />
<asp:CheckBox ID="chkCreateData" runat="server" />
<asp:CheckBox ID="chkCreateView" runat="server" />
<asp:Panel ID="Overs" runat="server" />
<input type="hidden" id="EditSave" runat="server" />
<asp:CheckBox ID="chkIAgree" runat="server" />
<asp:RadioButtonList ID="db_Greate" runat="server" />
<asp:Button ID="Previous" runat="server" />
<asp:Button ID="NextB" runat="server" />
</form>
