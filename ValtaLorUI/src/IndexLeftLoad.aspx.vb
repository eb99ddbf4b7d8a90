Imports ValtaLor.Provider

Namespace Admin
Public Class IndexLeftLoad
    Inherits BasePageAdmin

    ''' <summary>
    ''' This is the standard ASP.NET TextBox, not the ValtaLor.Common.TextBox used on other pages.
    ''' </summary>
    Protected WithEvents code As System.Web.UI.WebControls.TextBox

End Class
End Namespace
