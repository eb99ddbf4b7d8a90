' Pay offers one shared function, GetCpay, which takes order, amount and URL arguments and returns
' a String.
Imports System
Imports System.Web
Imports System.Security.Cryptography

Namespace Common
Public Class Pay

    Public Shared Function GetCpay(ByVal OrderID As String, ByVal Money As Single, ByVal GoBackUrl As String, ByVal PayNo As String, ByVal SendUrl As String) As String

    End Function
End Class
End Namespace
