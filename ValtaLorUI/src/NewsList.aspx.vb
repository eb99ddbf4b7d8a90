' Admin page with a PageInation for each page instance and three WsButton fields declared
' WithEvents for Handles-based event wiring.
Imports Valtalor.Component
Imports ValtaLor.BLL
Imports ValtaLor.Common
Imports ValtaLor.Provider

Namespace Admin
Public Class NewsList
    Inherits BasePageAdmin
    Public PageInation As New ValtaLor.Model.PageInation

    Protected WithEvents WsCheck As WsButton
    Protected WithEvents WsReCheck As WsButton
    Protected WithEvents WsDel As WsButton

End Class
End Namespace
