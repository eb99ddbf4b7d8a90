' Admin page with one WsButton and a hidden input whose value the browser returns on every
' postback.
Imports ValtaLor.Common
Imports ValtaLor.Provider

Namespace Admin
Public Class CollectionRuleRun
    Inherits BasePageAdmin

    Protected WithEvents WsEdit As WsButton
    Protected WithEvents WsBookTitle As System.Web.UI.HtmlControls.HtmlInputHidden

End Class
End Namespace
