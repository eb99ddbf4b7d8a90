<%@ Page Language="C#" AutoEventWireup="false" Inherits="ValtaLor.UI.Author.Logout, ValtaLorUI" %>
