' Admin page with a PageInation created anew for every request and four WsButton fields. All four
' are declared WithEvents so event handlers can attach to them through Handles clauses.
Imports Valtalor.Component
Imports ValtaLor.Common
Imports ValtaLor.Provider

Namespace Admin
Public Class CollectionRuleBook
    Inherits BasePageAdmin

    Public PageInation As New ValtaLor.Model.PageInation

    Protected WithEvents WsDel As WsButton
    Protected WithEvents WsCheck As WsButton
    Protected WithEvents WsReCheck As WsButton
    Protected WithEvents WsSearch As WsButton

End Class
End Namespace
