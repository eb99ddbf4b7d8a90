<%@ Page Language="C#" AutoEventWireup="false" Inherits="ValtaLor.UI.Admin.Xs520WbShow, ValtaLorUI" %>
