' Admin page exposing a Panel, a ListBox, a text box and a hidden input, and it imports
' ValtaLor.UI.Admin.CollectHtml. The hidden input's value returns with every form post.
Imports ValtaLor.Component
Imports ValtaLor.UI.Admin.CollectHtml
Imports ValtaLor.Common
Imports ValtaLor.Provider

Namespace Admin
Public Class CollectionRuleBookEdit
    Inherits BasePageAdmin

    Protected WithEvents searchs As System.Web.UI.WebControls.Panel
    Protected WithEvents BookID As System.Web.UI.WebControls.ListBox
    ''' <summary>
    ''' Typed as the ValtaLor.Common TextBox rather than the standard ASP.NET control.
    ''' </summary>
    Protected WithEvents SearchText As ValtaLor.Common.TextBox
    Protected WithEvents WsEditID As System.Web.UI.HtmlControls.HtmlInputHidden

End Class
End Namespace
