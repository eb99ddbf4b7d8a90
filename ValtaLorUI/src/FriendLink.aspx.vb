' Admin page with a PageInation created per request, three WsButton fields and a hidden input. All
' of these are declared WithEvents so handlers can attach through Handles clauses.
Imports Valtalor.Component
Imports ValtaLor.Common
Imports ValtaLor.Model
Imports ValtaLor.Provider

Namespace Admin
Public Class FriendLink
    Inherits BasePageAdmin

    Public PageInation As New ValtaLor.Model.PageInation

    Protected WithEvents WsDel As WsButton
    Protected WithEvents WsMakeXml As WsButton
    Protected WithEvents WsEdit As WsButton
    Protected WithEvents WsEditID As System.Web.UI.HtmlControls.HtmlInputHidden

End Class
End Namespace
