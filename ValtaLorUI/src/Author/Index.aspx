<%@ Page Language="C#" AutoEventWireup="false" Inherits="ValtaLor.UI.Author.Index, ValtaLorUI" %>
