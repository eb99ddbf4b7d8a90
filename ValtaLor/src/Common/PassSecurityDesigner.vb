' A design-time class built on ControlDesigner that adds no members of its own.
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports System.Web.UI.Design.WebControls
Imports System.ComponentModel.Design
Imports System.Web.UI.Design
Imports System.Drawing.Design

Namespace Common
Public Class PassSecurityDesigner
    Inherits ControlDesigner
End Class
End Namespace
