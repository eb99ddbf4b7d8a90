<%@ Page Language="C#" AutoEventWireup="false" Inherits="ValtaLor.UI.Author.Login, ValtaLorUI" %>
