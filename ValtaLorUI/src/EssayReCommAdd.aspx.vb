' Admin page exposing only a hidden input, whose value returns on postback.
Imports ValtaLor.Provider

Namespace Admin
Public Class EssayReCommAdd
    Inherits BasePageAdmin

    Protected WithEvents WsState As System.Web.UI.HtmlControls.HtmlInputHidden

End Class
End Namespace
