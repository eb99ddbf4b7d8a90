' Admin page holding a PageInation that is built fresh for each request.
Imports Valtalor.Component
Imports ValtaLor.BLL
Imports ValtaLor.Common
Imports ValtaLor.Provider

Namespace Admin
Public Class SysGroupList
    Inherits BasePageAdmin

    Public PageInation As New ValtaLor.Model.PageInation

End Class
End Namespace
