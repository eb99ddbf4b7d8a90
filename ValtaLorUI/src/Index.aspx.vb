' Admin page whose only member is a public Page_Load with the standard event signature.
Imports ValtaLor.BLL
Imports ValtaLor.Provider

Namespace Admin
Public Class Index
    Inherits BasePageAdmin

    Public Sub Page_Load(ByVal sender As Object, ByVal e As EventArgs)
    End Sub

End Class
End Namespace
