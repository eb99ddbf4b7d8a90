' Admin page with a MakeType drop-down list bound with events; startup runs once.
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports ValtaLor.Common
Imports ValtaLor.Provider
Namespace Admin
Partial Public Class BookLot
    Inherits BasePageAdmin
	Protected WithEvents MakeType As Common.DropDownList
	Shared Sub New()
		Global.InfaceValtaLor.Startup()
	End Sub
End Class
End Namespace
