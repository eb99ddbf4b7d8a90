' Admin page shell with one WsButton declared WithEvents.
Imports ValtaLor.Common
Imports ValtaLor.Model
Imports ValtaLor.Provider

Namespace Admin
Public Class SystemShowNum
    Inherits BasePageAdmin

    Protected WithEvents WsEditSave As WsButton

End Class
End Namespace
