' An HTML input button whose caption defaults to " 返回 " ("back", padded with spaces). It exposes
' its own Formatter through Format, and its OnPreRender adds nothing to the base step.
Imports System
Imports System.Web
Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls
Imports System.ComponentModel
Imports System.ComponentModel.Design
Imports System.Web.UI.Design
Imports System.Drawing.Design

Namespace Common
<DefaultProperty("Text"), _
ToolboxData("<{0}:WsCanelButton runat=server></{0}:WsCanelButton>")> _
Public Class WsCanelButton
    Inherits HtmlInputButton
    Private _Format As New Formatter

    Public ReadOnly Property Format() As Common.Formatter
        Get
            Return _Format
        End Get
    End Property

    Sub New()
        MyBase.Value = " 返回 "
    End Sub
    Protected Overrides Sub OnPreRender(ByVal e As System.EventArgs)

        MyBase.OnPreRender(e)
    End Sub


End Class
End Namespace
