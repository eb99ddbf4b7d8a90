' Admin page deriving from BasePageAdmin. Each request's page instance gets its own new
' PageInation. The WithEvents control fields are filled by ASP.NET from markup controls with
' matching IDs.
Imports ValtaLor.BLL
Imports ValtaLor.Common
Imports ValtaLor.Provider

Namespace Admin
Public Class AdsAnnounce
    Inherits BasePageAdmin
    Public PageInation As New ValtaLor.Model.PageInation

    Protected WithEvents WsDel As WsButton
    Protected WithEvents WsMakeXml As WsButton
    Protected WithEvents WsEditID As System.Web.UI.HtmlControls.HtmlInputHidden

End Class
End Namespace
