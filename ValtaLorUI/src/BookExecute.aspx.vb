' Admin page with an empty instance constructor; its shared constructor runs startup once.
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports ValtaLor.Common
Imports ValtaLor.Provider
Namespace Admin
Partial Public Class BookExecute
    Inherits BasePageAdmin
	Public Sub New()
	End Sub
	Shared Sub New()
		Global.InfaceValtaLor.Startup()
	End Sub
End Class
End Namespace
