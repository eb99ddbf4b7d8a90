' A DropDownList that swaps its CSS class on client focus and blur. It starts at inputout so the
' first render matches the unfocused style. OnPreRender only defers to the base class.
Imports System
Imports System.ComponentModel
Imports System.Web
Imports System.Web.UI
Imports System.Web.UI.WebControls

Namespace Common
<DefaultPropertyAttribute("Text"), _
ToolboxDataAttribute("<{0}:DropDownList runat=server></{0}:DropDownList>")> _
Public Class DropDownList
    Inherits System.Web.UI.WebControls.DropDownList
    Sub New()
        Attributes.Add("onfocus", "this.className='inputover';")
        Attributes.Add("onblur", "this.className='inputout';")
        CssClass = "inputout"
    End Sub
    Protected Overrides Sub OnPreRender(ByVal e As System.EventArgs)

        MyBase.OnPreRender(e)
    End Sub
End Class
End Namespace
