<%@ Page Language="C#" AutoEventWireup="false" Inherits="ValtaLor.UI.Admin.CollectionRuleUp, ValtaLorUI" %>
