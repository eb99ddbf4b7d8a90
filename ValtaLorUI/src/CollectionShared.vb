' Passes strings to ValtaLor.Common.Strings.StateBook; the shared constructor runs
' InfaceValtaLor.Startup before the first call.
Imports System.Web
Imports System.Web.UI

Imports ValtaLor.Common
Imports ValtaLor.Model
Imports ValtaLor.Factory

Namespace Admin
Public Class CollectionShared

    Public Shared Function StateBook(ByVal Str As String) As Short
        Return ValtaLor.Common.Strings.StateBook(Str)
    End Function

    Shared Sub New()
        InfaceValtaLor.Startup()
    End Sub

End Class
End Namespace
