' Admin page with a per-instance PageInation and one WsButton declared WithEvents.
Imports Valtalor.Component
Imports ValtaLor.Common
Imports ValtaLor.Provider

Namespace Admin
Public Class EssayReComm
    Inherits BasePageAdmin
    Public PageInation As New ValtaLor.Model.PageInation

    Protected WithEvents WsDel As WsButton

End Class
End Namespace
