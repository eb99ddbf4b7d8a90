' Admin page exposing a WsButton and a hidden input. The browser posts the hidden input's value
' back with the form, so it survives round trips between requests.
Imports Valtalor.Component
Imports ValtaLor.Model
Imports ValtaLor.Common
Imports ValtaLor.Provider

Namespace Admin
Public Class CollectionOldRuleEdit
    Inherits BasePageAdmin

    Protected WithEvents WsEdit As WsButton
    Protected WithEvents WsEditID As System.Web.UI.HtmlControls.HtmlInputHidden

End Class
End Namespace
