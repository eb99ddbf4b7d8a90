' Admin page with a text box, a WsButton, a hidden input and a Panel.
Imports ValtaLor.Common
Imports ValtaLor.Provider

Namespace Admin
Public Class SkinFileList
    Inherits BasePageAdmin

    ''' <summary>
    ''' Within this class, the name Title refers to this text box field, which hides the inherited
    ''' Page.Title property.
    ''' </summary>
    Protected WithEvents Title As ValtaLor.Common.TextBox
    Protected WithEvents WsEdit As WsButton
    Protected WithEvents WsState As System.Web.UI.HtmlControls.HtmlInputHidden
    Protected WithEvents edits As System.Web.UI.WebControls.Panel

End Class
End Namespace
