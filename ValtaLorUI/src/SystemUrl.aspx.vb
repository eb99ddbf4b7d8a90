' Admin page exposing six WsButton fields, each declared WithEvents so a separate handler can
' attach to it with a Handles clause.
Imports ValtaLor.Common
Imports ValtaLor.Provider

Namespace Admin
Public Class SystemUrl
    Inherits BasePageAdmin

    Protected WithEvents WsUser As WsButton
    Protected WithEvents WsBook As WsButton
    Protected WithEvents WsVip As WsButton
    Protected WithEvents WsEssay As WsButton
    Protected WithEvents WsNews As WsButton
    Protected WithEvents WsEbook As WsButton

End Class
End Namespace
