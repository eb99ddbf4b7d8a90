' Admin page with an edit button and a WsEditID hidden input; startup runs once, before first use.
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports ValtaLor.Common
Imports ValtaLor.Provider
Namespace Admin
Partial Public Class CollectionOldGetText
    Inherits BasePageAdmin
	Protected WithEvents WsEdit As WsButton
	Protected WithEvents WsEditID As HtmlControls.HtmlInputHidden
	Shared Sub New()
		Global.InfaceValtaLor.Startup()
	End Sub
End Class
End Namespace
