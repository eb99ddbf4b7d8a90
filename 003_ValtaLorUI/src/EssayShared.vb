Imports System.Web
Imports System.Web.UI
Namespace Admin
Public Class EssayShared

    ''' <summary>
    ''' Runs once, before any use of EssayShared, so startup precedes its helpers.
    ''' </summary>
    Shared Sub New()
        InfaceValtaLor.Startup()
    End Sub

End Class
End Namespace
