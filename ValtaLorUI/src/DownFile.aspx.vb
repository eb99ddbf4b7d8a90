' Admin page using a standard ASP.NET Button, not a WsButton, together with a hidden input.
Imports ValtaLor.Provider

Namespace Admin
Public Class DownFile
    Inherits BasePageAdmin

    Protected WithEvents WsEdit As System.Web.UI.WebControls.Button
    Protected WithEvents WsEditID As System.Web.UI.HtmlControls.HtmlInputHidden

End Class
End Namespace
