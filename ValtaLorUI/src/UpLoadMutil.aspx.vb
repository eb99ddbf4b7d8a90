' Admin page with a standard ASP.NET Button and a hidden input, both declared WithEvents. The
' hidden input's value is posted back with the form on each postback.
Imports ValtaLor.Common
Imports ValtaLor.Provider

Namespace Admin
Public Class UpLoadMutil
    Inherits BasePageAdmin

    Protected WithEvents WsEdit As System.Web.UI.WebControls.Button
    Protected WithEvents WsEditID As System.Web.UI.HtmlControls.HtmlInputHidden

    Private Sub HigherMode(ByVal SavePath As String)

    End Sub

End Class
End Namespace
