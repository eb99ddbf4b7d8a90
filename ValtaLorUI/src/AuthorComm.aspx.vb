' Admin page with a PageInation created for each page instance and a single WsButton declared
' WithEvents.
Imports ValtaLor.BLL
Imports ValtaLor.Common
Imports ValtaLor.Provider

Namespace Admin
Public Class AuthorComm
    Inherits BasePageAdmin
    Public PageInation As New ValtaLor.Model.PageInation

    Protected WithEvents WsDel As WsButton

End Class
End Namespace
