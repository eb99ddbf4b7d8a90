' Admin page exposing four standard ASP.NET Buttons, one WsButton and a hidden input. All are
' declared WithEvents, and the hidden value returns with every postback.
Imports ValtaLor.Common
Imports ValtaLor.Provider

Namespace Admin
Public Class PartForum
    Inherits BasePageAdmin

    Protected WithEvents LtR As System.Web.UI.WebControls.Button
    Protected WithEvents LtRAll As System.Web.UI.WebControls.Button
    Protected WithEvents RtL As System.Web.UI.WebControls.Button
    Protected WithEvents RtLAll As System.Web.UI.WebControls.Button
    Protected WithEvents WsEdit As WsButton
    Protected WithEvents WsEditID As System.Web.UI.HtmlControls.HtmlInputHidden

End Class
End Namespace
