' Admin page declaring class LoginLog with a per-instance PageInation and one WsButton.
Imports Valtalor.Component
Imports ValtaLor.Common
Imports ValtaLor.Provider

Namespace Admin
Public Class LoginLog
    Inherits BasePageAdmin
    Public PageInation As New ValtaLor.Model.PageInation

    Protected WithEvents WsSearch As WsButton

End Class
End Namespace
