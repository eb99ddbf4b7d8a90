' Has no members except a shared constructor that runs InfaceValtaLor.Startup once, before first
' use.
Imports System.Web
Imports System.Web.UI

Imports System.Security.Cryptography
Imports System.Web.Mail


Imports ValtaLor.Common
Imports ValtaLor.Model
Imports ValtaLor.Factory


Namespace Admin

Public Class UserShared

    Shared Sub New()
        InfaceValtaLor.Startup()
    End Sub

End Class
End Namespace
