' Admin page with three WsButton fields declared WithEvents for handler wiring.
Imports ValtaLor.Common
Imports ValtaLor.Provider

Namespace Admin
Public Class SystemUser
    Inherits BasePageAdmin

    Protected WithEvents WsReg As WsButton
    Protected WithEvents WsMoneys As WsButton
    Protected WithEvents WsAuthor As WsButton

End Class
End Namespace
