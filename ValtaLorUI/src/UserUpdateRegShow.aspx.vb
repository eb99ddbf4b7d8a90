' Admin page exposing a Ws_UserTempReg built per page instance.
Imports ValtaLor.BLL
Imports ValtaLor.Common
Imports ValtaLor.Model
Imports ValtaLor.Provider

Namespace Admin
Public Class UserUpdateRegShow
    Inherits BasePageAdmin

    Public U As New Ws_UserTempReg

End Class
End Namespace
