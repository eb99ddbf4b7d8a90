<%@ Page Language="C#" AutoEventWireup="false" Inherits="FreeTextBoxControls.FreeTextBox_Upload, ValtaLorUI" %>
