<%@ Page Language="C#" AutoEventWireup="false" Inherits="ValtaLor.UI.Author.BookChapterListTemp, ValtaLorUI" %>
