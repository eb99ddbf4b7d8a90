' A page with no handlers; its shared constructor runs InfaceValtaLor.Startup once.
Imports System.Web.UI
Imports ValtaLor.Common
Namespace Admin
Public Class Logout
    Inherits System.Web.UI.Page

    Shared Sub New()
        InfaceValtaLor.Startup()
    End Sub

End Class
End Namespace
