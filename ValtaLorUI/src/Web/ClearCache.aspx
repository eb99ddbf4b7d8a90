<%@ Page Language="C#" AutoEventWireup="false" Inherits="ValtaLor.UI.Web.ClearCache, ValtaLorUI" %>
