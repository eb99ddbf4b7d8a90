' Admin page with two panels, main and vips, and four event-bound buttons; its shared constructor
' runs startup once before the type is used.
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports ValtaLor.Common
Imports ValtaLor.Provider
Namespace Admin
Partial Public Class BookSetup
    Inherits BasePageAdmin
	Protected WithEvents main As Panel
	Protected WithEvents vips As Panel
	Protected WithEvents WsMain As WsButton
	Protected WithEvents WsMoneys As WsButton
	Protected WithEvents WsVips As WsButton
	Protected WithEvents WsEbooks As WsButton
	Shared Sub New()
		Global.InfaceValtaLor.Startup()
	End Sub
End Class
End Namespace
