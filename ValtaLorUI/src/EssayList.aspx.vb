' Admin page with a fresh PageInation for each request and a single WsButton declared WithEvents.
Imports Valtalor.Component
Imports ValtaLor.Common
Imports ValtaLor.Provider

Namespace Admin
Public Class EssayList
    Inherits BasePageAdmin
    Public PageInation As New ValtaLor.Model.PageInation

    Protected WithEvents WsSearch As WsButton

End Class
End Namespace
