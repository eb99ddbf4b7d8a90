<%@ Page Language="C#" AutoEventWireup="false" Inherits="ValtaLor.UI.Admin.UserLotSend, ValtaLorUI" %>
