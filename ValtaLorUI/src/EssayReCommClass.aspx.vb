' Admin page with a PageInation created per request, a Panel, three WsButton fields and a hidden
' input. The hidden value is posted back with the form, so the browser keeps it between requests.
Imports Valtalor.Component
Imports ValtaLor.Common
Imports ValtaLor.Provider

Namespace Admin
Public Class EssayReCommClass
    Inherits BasePageAdmin
    Public PageInation As New ValtaLor.Model.PageInation

    Protected WithEvents WsUpdate As WsButton
    Protected WithEvents WsDel As WsButton
    Protected WithEvents edits As System.Web.UI.WebControls.Panel
    Protected WithEvents WsEdit As WsButton
    Protected WithEvents WsEditID As System.Web.UI.HtmlControls.HtmlInputHidden

End Class
End Namespace
