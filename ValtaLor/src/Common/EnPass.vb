' EnPass class importing cryptography namespaces; it declares no members.
Imports System.Web
Imports System.Security.Cryptography

Namespace Common
Public Class EnPass
End Class
End Namespace
