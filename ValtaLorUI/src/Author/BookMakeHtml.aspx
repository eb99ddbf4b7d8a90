<%@ Page Language="C#" AutoEventWireup="false" Inherits="ValtaLor.UI.Author.BookMakeHtml, ValtaLorUI" %>
