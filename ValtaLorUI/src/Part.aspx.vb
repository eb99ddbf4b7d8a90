' Admin page shell with one WsButton declared WithEvents.
Imports ValtaLor.Common
Imports ValtaLor.Provider

Namespace Admin
Public Class Part
    Inherits BasePageAdmin

    Protected WithEvents WsEdit As WsButton

End Class
End Namespace
