' Admin page that builds a PageInation for every page instance. It exposes two WsButton fields, a
' Panel and a hidden input, and the browser posts the hidden input's value back with the form on
' each postback.
Imports Valtalor.Component
Imports ValtaLor.Common
Imports ValtaLor.Provider

Namespace Admin
Public Class AdsText
    Inherits BasePageAdmin

    Public PageInation As New ValtaLor.Model.PageInation

    Protected WithEvents WsDel As WsButton
    Protected WithEvents WsMakeXml As WsButton
    Protected WithEvents edits As System.Web.UI.WebControls.Panel
    Protected WithEvents WsState As System.Web.UI.HtmlControls.HtmlInputHidden

End Class
End Namespace
