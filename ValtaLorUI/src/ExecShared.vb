' Has no members beyond a shared constructor that runs InfaceValtaLor.Startup once, before the
' class is first touched.
Imports System.Web
Imports System.Web.UI

Imports System.Security.Principal
Imports System.Management

Imports ValtaLor.Control
Imports ValtaLor.Common
Imports ValtaLor.Model
Imports ValtaLor.Factory

Namespace Admin

Public Class ExecShared

    Shared Sub New()
        InfaceValtaLor.Startup()
    End Sub

End Class
End Namespace
