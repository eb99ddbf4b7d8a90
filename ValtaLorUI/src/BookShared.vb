' Runs InfaceValtaLor.Startup once, before the class is first used.
Imports System.Web
Imports System.Web.UI
Namespace Admin
Public Class BookShared

    Shared Sub New()
        InfaceValtaLor.Startup()
    End Sub

End Class
End Namespace
