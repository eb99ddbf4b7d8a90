' Admin page with a PageInation created per request, a Panel, a WsButton and a hidden input. The
' hidden value travels back to the server with every postback.
Imports Valtalor.Component
Imports ValtaLor.Common
Imports ValtaLor.Provider

Namespace Admin
Public Class VoteListz
    Inherits BasePageAdmin
    Public PageInation As New ValtaLor.Model.PageInation

    Protected WithEvents lists As System.Web.UI.WebControls.Panel
    Protected WithEvents WsEdit As WsButton
    Protected WithEvents WsState As System.Web.UI.HtmlControls.HtmlInputHidden

End Class
End Namespace
