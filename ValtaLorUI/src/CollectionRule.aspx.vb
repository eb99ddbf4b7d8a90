' Admin page that holds a PageInation built fresh with each page instance, plus one WsButton
' field.
Imports Valtalor.Component
Imports ValtaLor.Common
Imports ValtaLor.Provider

Namespace Admin
Public Class CollectionRule
    Inherits BasePageAdmin

    Public PageInation As New ValtaLor.Model.PageInation

    Protected WithEvents WsDel As WsButton

End Class
End Namespace
