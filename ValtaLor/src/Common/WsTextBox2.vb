' A TextBox whose Text and OnPreRender overrides only defer to the base class. Unlike
' Common.TextBox, it sets no CSS class or focus scripts, and its toolbox tag uses the name
' WsTextBox.
Imports System
Imports System.ComponentModel
Imports System.Web
Imports System.Web.UI
Imports System.Web.UI.WebControls

Namespace Common
<DefaultPropertyAttribute("Text"), _
ToolboxDataAttribute("<{0}:WsTextBox runat=server></{0}:WsTextBox>")> _
Public Class WsTextBox2
    Inherits System.Web.UI.WebControls.TextBox

    Public Overrides Property Text() As String
        Get
            Return MyBase.Text
        End Get
        Set(ByVal Value As String)
            MyBase.Text = Value
        End Set
    End Property
    Protected Overrides Sub OnPreRender(ByVal e As System.EventArgs)
        MyBase.OnPreRender(e)
    End Sub
End Class
End Namespace
