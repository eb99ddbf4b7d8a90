' Admin page shell exposing one WsButton, declared WithEvents, on top of BasePageAdmin.
Imports ValtaLor.Common
Imports ValtaLor.Provider

Namespace Admin
Public Class CollectionRuleBookCollect
    Inherits BasePageAdmin

    Protected WithEvents WsEdit As WsButton

End Class
End Namespace
