' Admin page exposing only a hidden input, whose value comes back on postback.
Imports ValtaLor.Common
Imports ValtaLor.Provider

Namespace Admin
Public Class UpLoad
    Inherits BasePageAdmin

    Protected WithEvents WsEditID As System.Web.UI.HtmlControls.HtmlInputHidden

End Class
End Namespace
