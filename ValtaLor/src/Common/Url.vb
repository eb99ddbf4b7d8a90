' Url.CheckUrl returns its argument unchanged, including Nothing.
Imports System
Imports System.Web


Namespace Common
Public Class Url
#Region "Get"

    Public Shared Function CheckUrl(ByVal  Url  as String) as String
        Return Url
    End Function

#End Region


End Class

End Namespace
