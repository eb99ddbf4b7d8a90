' Admin page shell deriving from BasePageAdmin with one WsButton field available for Handles
' clauses.
Imports ValtaLor.Common
Imports ValtaLor.Provider

Namespace Admin
Public Class CollectSetup
    Inherits BasePageAdmin

    Protected WithEvents WsMain As WsButton

End Class
End Namespace
