' Admin page with a public DataTable created per page instance, a Panel, two WsButton fields and a
' hidden input whose value the browser returns on postback.
Imports System.Data
Imports ValtaLor.Common
Imports ValtaLor.BLL
Imports ValtaLor.Provider

Namespace Admin

Public Class VoteTextz
    Inherits BasePageAdmin

    Public Dt As New DataTable

    Protected WithEvents WsDel As WsButton
    Protected WithEvents edits As System.Web.UI.WebControls.Panel
    Protected WithEvents WsEdit As WsButton
    Protected WithEvents WsEditID As System.Web.UI.HtmlControls.HtmlInputHidden

End Class
End Namespace
