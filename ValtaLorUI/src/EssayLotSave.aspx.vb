' Partial admin page whose constructor wires Page_Load to the Load event with AddHandler, since
' the handler has no Handles clause.
Imports ValtaLor.Common
Imports ValtaLor.Component
Imports ValtaLor.Provider

Namespace Admin
Partial Public Class EssayLotSave
    Inherits BasePageAdmin

    Public Sub New()
        AddHandler Load, AddressOf Page_Load
    End Sub

    Private Sub Page_Load(ByVal sender As Object, ByVal e As EventArgs)
    End Sub
End Class
End Namespace
