Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports ValtaLor.Common
Imports ValtaLor.Provider
Namespace Admin
Partial Class CollectionOldGetSave
    Inherits BasePageAdmin
	''' <summary>
	''' Keep this public and parameterless: the page class built from the markup derives from this
	''' one.
	''' </summary>
	Public Sub New()
	End Sub
	Shared Sub New()
		Global.InfaceValtaLor.Startup()
	End Sub
End Class
End Namespace
