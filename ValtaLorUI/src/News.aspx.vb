' Admin page exposing one WsButton and a hidden input that is posted back with each form
' submission.
Imports ValtaLor.Common
Imports ValtaLor.Component
Imports ValtaLor.BLL
Imports ValtaLor.Provider

Namespace Admin
Public Class News
    Inherits BasePageAdmin

    Protected WithEvents WsEdit As WsButton
    Protected WithEvents WsEditID As System.Web.UI.HtmlControls.HtmlInputHidden

End Class
End Namespace
