' Admin page exposing seven WsButton fields. All of them are declared WithEvents, so each can
' drive its own handler through a Handles clause.
Imports ValtaLor.Common
Imports ValtaLor.Provider

Namespace Admin
Public Class SystemCache
    Inherits BasePageAdmin

    Protected WithEvents WsAll As WsButton
    Protected WithEvents WsAdminForum As WsButton
    Protected WithEvents WsAdminRun As WsButton
    Protected WithEvents WsAdminOther As WsButton
    Protected WithEvents WsAdmin As WsButton
    Protected WithEvents WsWeb As WsButton
    Protected WithEvents WsConfig As WsButton

End Class
End Namespace
