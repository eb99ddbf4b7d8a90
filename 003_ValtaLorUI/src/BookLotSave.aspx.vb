Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports ValtaLor.Common
Imports ValtaLor.Provider
Namespace Admin
Partial Class BookLotSave
    Inherits BasePageAdmin
	''' <summary>
	''' Keep this public and parameterless for the page class generated from the markup.
	''' </summary>
	Public Sub New()
	End Sub
	Shared Sub New()
		Global.InfaceValtaLor.Startup()
	End Sub
End Class
End Namespace
