' Declares an ErrorMessage label; the shared constructor runs InfaceValtaLor.Startup once before
' first use.
Imports System.Web.UI
Imports System.Web.UI.WebControls
Namespace Admin
Public Class LoginErr
    Inherits System.Web.UI.Page
    Protected ErrorMessage As System.Web.UI.WebControls.Label

    Shared Sub New()
        InfaceValtaLor.Startup()
    End Sub

End Class
End Namespace
