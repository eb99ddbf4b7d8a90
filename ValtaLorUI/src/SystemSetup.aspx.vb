' Admin page exposing six WsButton fields. Each one is declared WithEvents, so event handlers can
' bind to it individually with Handles clauses.
Imports ValtaLor.Common
Imports ValtaLor.BLL
Imports ValtaLor.Provider

Namespace Admin
Public Class SystemSetup
    Inherits BasePageAdmin

    Protected WithEvents WsMain As WsButton
    Protected WithEvents WsWebSite As WsButton
    Protected WithEvents WsSkin As WsButton
    Protected WithEvents WsUpDown As WsButton
    Protected WithEvents WsReMark As WsButton
    Protected WithEvents WsSecurity As WsButton

End Class
End Namespace
