' Admin page holding a per-request PageInation and two WsButton fields declared WithEvents.
Imports Valtalor.Component
Imports ValtaLor.Common
Imports ValtaLor.Provider

Namespace Admin
Public Class SkinListn
    Inherits BasePageAdmin
    Public PageInation As New ValtaLor.Model.PageInation

    Protected WithEvents WsDel As WsButton
    Protected WithEvents WsEdit As WsButton

End Class
End Namespace
