Imports System.Web
Imports System.Web.UI.HtmlControls

Namespace Common
''' <summary>
''' Adds no members to HtmlForm; it only gives pages a form type inside ValtaLor.Common.
''' </summary>
Public Class Form
    Inherits HtmlForm
End Class
End Namespace
