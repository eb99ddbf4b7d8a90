' Partial admin page with one WsButton and a Panel. PanelCheck shows or hides the Panel.
Imports ValtaLor.Common
Imports ValtaLor.Provider

Namespace Admin
Partial Public Class EssaySetup
    Inherits BasePageAdmin

    Protected WithEvents WsMoneys As WsButton
    Protected WithEvents main As System.Web.UI.WebControls.Panel

    ''' <summary>
    ''' The Boolean parameter shadows the Panel field of the same name, so Me.main is needed to
    ''' reach the Panel.
    ''' </summary>
    Private Sub PanelCheck(ByVal main As Boolean)
        Me.main.Visible = main
    End Sub

End Class
End Namespace
