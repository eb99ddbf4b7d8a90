' A page class whose only code runs InfaceValtaLor.Startup once, before first use.
Imports System.Web.UI
Imports ValtaLor.Common
Namespace Web
Public Class ClearCache
    Inherits System.Web.UI.Page

    Shared Sub New()
        InfaceValtaLor.Startup()
    End Sub

End Class
End Namespace
