' Request class importing System.Web; it declares no members.
Imports System.Web

Namespace Common
Public Class Request
End Class
End Namespace
